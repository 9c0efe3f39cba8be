' Holds one record that pairs a drug code and name with a kwd_prm_code, plus the word name, rece
' code and matching value also carried by KinkiReceLink. Unlike the table classes it has no audit
' or Data_state fields. Both filled constructors therefore set just six properties.
Namespace Business
Public Class KinkiReceLink_view
    Inherits FENDAZA.Models.KinkiReceLink_view

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Takes six strings in the order they are assigned below. All share one type, so argument
    ''' order is the only guard against mixing them up.
    ''' </summary>
    Public Sub New(drug_code As String, drug_name As String, kwd_prm_code As String, wrd_name As String, wrd_rece_code As String, wrd_rece_matching As String)
        MyBase.New()

        Me.Drug_code = drug_code
        Me.Drug_name = drug_name
        Me.Kwd_prm_code = kwd_prm_code
        Me.Wrd_name = wrd_name
        Me.Wrd_rece_code = wrd_rece_code
        Me.Wrd_rece_matching = wrd_rece_matching
    End Sub
    
    Public Sub New(row As FENDAZA.Schema.KinkiReceLink_viewRow)
        MyBase.New()

        Me.Drug_code = row.Drug_code
        Me.Drug_name = row.Drug_name
        Me.Kwd_prm_code = row.Kwd_prm_code
        Me.Wrd_name = row.Wrd_name
        Me.Wrd_rece_code = row.Wrd_rece_code
        Me.Wrd_rece_matching = row.Wrd_rece_matching
    End Sub

    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
