' Extends the Recommend model, which pairs a treatment_id with a recommend_treatment_id, with
' constructors that build it empty, from nine values, or from a RecommendRow.
Imports FENDAZA.Schema

Namespace Business
Public Class Recommend
    Inherits FENDAZA.Models.Recommend

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' treatment_id and recommend_treatment_id are adjacent Integers, so swapping them in a
    ''' positional call compiles and reverses the pairing.
    ''' </summary>
    Sub New( _
     ByVal recommend_id As Integer, _
     ByVal treatment_id As Integer, _
     ByVal recommend_treatment_id As Integer, _
     ByVal base_id As Integer, _
     ByVal create_date As Date, _
     ByVal create_user_id As Integer, _
     ByVal update_date As Date, _
     ByVal update_user_id As Integer, _
     ByVal data_state As FENDAZA.Common.Enums.DataState _
    )

        Me.Recommend_id = recommend_id
        Me.Treatment_id = treatment_id
        Me.Recommend_treatment_id = recommend_treatment_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Bare names reach the inherited properties since row is the only parameter.
    ''' </summary>
    Sub New(ByVal row As RecommendRow)
        Recommend_id = row.Recommend_id
        Treatment_id = row.Treatment_id
        Recommend_treatment_id = row.Recommend_treatment_id
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
