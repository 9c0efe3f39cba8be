' Holds one record that joins a drug code and name to the columns of Kwdidx_l1_27_joken, without
' that class's audit and Data_state fields. Both filled constructors set the same seven
' properties. Only the empty constructor calls InitializeClass.
Namespace Business
Public Class Kwdidx_l1_27_joken_view
    Inherits FENDAZA.Models.Kwdidx_l1_27_joken_view

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' After the two leading drug fields, the argument order matches Kwdidx_l1_27_joken. Code that
    ''' builds either class can therefore share the tail of its argument list.
    ''' </summary>
    Public Sub New(drug_code As String, drug_name As String, kwd_prm_code1 As String, kwd_prm_code2 As String, kwd_bunsho_no As String, jokenflag As Integer, bunsho As String)
        MyBase.New()

        Me.Drug_code = drug_code
        Me.Drug_name = drug_name
        Me.Kwd_prm_code1 = kwd_prm_code1
        Me.Kwd_prm_code2 = kwd_prm_code2
        Me.Kwd_bunsho_no = kwd_bunsho_no
        Me.Jokenflag = jokenflag
        Me.Bunsho = bunsho
    End Sub
    
    Public Sub New(row As FENDAZA.Schema.Kwdidx_l1_27_joken_viewRow)
        MyBase.New()

        Me.Drug_code = row.Drug_code
        Me.Drug_name = row.Drug_name
        Me.Kwd_prm_code1 = row.Kwd_prm_code1
        Me.Kwd_prm_code2 = row.Kwd_prm_code2
        Me.Kwd_bunsho_no = row.Kwd_bunsho_no
        Me.Jokenflag = row.Jokenflag
        Me.Bunsho = row.Bunsho
    End Sub

    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
