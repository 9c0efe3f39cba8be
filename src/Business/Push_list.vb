' Extends the Push_list model with three ways to build an instance: empty, from all ten values
' passed in order, or from a Push_listRow whose columns are assigned one by one onto the inherited
' properties.
Imports FENDAZA.Schema

Namespace Business
Public Class Push_list
    Inherits FENDAZA.Models.Push_list

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Me. is needed on each assignment because VB compares names without regard to case, so a
    ''' parameter such as patient_id hides the property Patient_id inside this constructor.
    ''' </summary>
    Sub New( _
     ByVal push_list_id As Integer, _
     ByVal push_control_id As Integer, _
     ByVal patient_id As Integer, _
     ByVal ex_patient_id As String, _
     ByVal base_id As Integer, _
     ByVal create_date As Date, _
     ByVal create_user_id As Integer, _
     ByVal update_date As Date, _
     ByVal update_user_id As Integer, _
     ByVal data_state As FENDAZA.Common.Enums.DataState _
    )

        Me.Push_list_id = push_list_id
        Me.Push_control_id = push_control_id
        Me.Patient_id = patient_id
        Me.Ex_patient_id = ex_patient_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Bare names reach the inherited properties here because row is the only parameter; a new
    ''' column has to be added both here and in the field constructor.
    ''' </summary>
    Sub New(ByVal row As Push_listRow)
        Push_list_id = row.Push_list_id
        Push_control_id = row.Push_control_id
        Patient_id = row.Patient_id
        Ex_patient_id = row.Ex_patient_id
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this hook, so setup placed here would not run for
    ''' the other two constructors.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
