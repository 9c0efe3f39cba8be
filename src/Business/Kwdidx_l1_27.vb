Namespace Business
''' <summary>
''' Business-layer version of the Kwdidx_l1_27 model that can be built three ways: empty, from nine
''' separate values, or by copying the same nine values from a schema row.
''' </summary>
Public Class Kwdidx_l1_27
    Inherits FENDAZA.Models.Kwdidx_l1_27

    ''' <summary>
    ''' Only this constructor calls InitializeClass, and it does so after the base constructor has
    ''' run.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Pairs two prm codes with a document number. Both codes are Strings, so passing them in
    ''' swapped order is not caught by the compiler.
    ''' </summary>
    Public Sub New(kwd_prm_code1 As String, kwd_prm_code2 As String, kwd_bunsho_no As String, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        ' InitializeClass is not called here, so any setup later added to it will not run for
        ' objects built from explicit values.
        MyBase.New()

        Me.Kwd_prm_code1 = kwd_prm_code1
        Me.Kwd_prm_code2 = kwd_prm_code2
        Me.Kwd_bunsho_no = kwd_bunsho_no
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    ''' <summary>
    ''' Copies the same nine values, in the same order, as the constructor above, reading them from
    ''' the row's properties.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Kwdidx_l1_27Row)
        MyBase.New()

        Me.Kwd_prm_code1 = row.Kwd_prm_code1
        Me.Kwd_prm_code2 = row.Kwd_prm_code2
        Me.Kwd_bunsho_no = row.Kwd_bunsho_no
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Has an empty body, so an object from the default constructor keeps whatever values the base
    ''' constructor leaves.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
