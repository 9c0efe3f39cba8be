Namespace Business
''' <summary>
''' Business object of the letter_template table, as Letter_templateManager builds and returns it.
''' </summary>
<Serializable()> _
Public Class Letter_template
    Inherits FENDAZA.Models.Letter_template

End Class
End Namespace
