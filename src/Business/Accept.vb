' Business-layer accept record: it inherits every property from Models.Accept and adds only ways
' to construct it. A caller either starts from an empty instance, passes all fourteen values
' positionally, or copies them from a schema AcceptRow. The last two assign the same fourteen
' properties in the same order, so for a fully populated object either one can stand in for the
' other.
Option Strict On
Option Explicit On
Imports FENDAZA.Models
Imports FENDAZA.Common
Imports Entity = FENDAZA.Schema

Namespace Business
    Public Class Accept
        Inherits Models.Accept

#Region "Constructors"
        Public Sub New()
            ' InitializeClass has no body, so an instance built here keeps whatever defaults
            ' Models.Accept gives its properties.
            InitializeClass()
        End Sub
        Public Sub New(ByVal accept_id As System.Int32, ByVal accept_time As DateTime, ByVal accept_seq As System.Int32, _
                         ByVal patient_id As System.Int32, ByVal current_status_id As System.Int32, _
                         ByVal treatment_user_id As System.Int32, ByVal insurance_combi_id As System.Int32, _
                         ByVal remarks As System.String, ByVal base_id As System.Int32, ByVal create_date As DateTime, _
                         ByVal create_user_id As System.Int32, ByVal update_date As DateTime, ByVal update_user_id As System.Int32, ByVal data_state As Enums.DataState)
            MyBase.New()
            Me.Accept_id = accept_id : Me.Accept_time = accept_time : Me.Accept_seq = accept_seq : Me.Patient_id = patient_id
            Me.Current_status_id = current_status_id : Me.Treatment_user_id = treatment_user_id : Me.Insurance_combi_id = insurance_combi_id
            Me.Remarks = remarks : Me.Base_id = base_id : Me.Create_date = create_date : Me.Create_user_id = create_user_id
            Me.Update_date = update_date : Me.Update_user_id = update_user_id : Me.Data_state = data_state
        End Sub
        ''' <summary>
        ''' The base parameterless constructor still runs implicitly here, but neither this nor the
        ''' value constructor calls InitializeClass, so setup added there affects only empty
        ''' instances.
        ''' </summary>
        Public Sub New(ByVal row As Entity.AcceptRow)
            Accept_id = row.Accept_id : Accept_time = row.Accept_time : Accept_seq = row.Accept_seq : Patient_id = row.Patient_id
            Current_status_id = row.Current_status_id : Treatment_user_id = row.Treatment_user_id : Insurance_combi_id = row.Insurance_combi_id
            Remarks = row.Remarks : Base_id = row.Base_id : Create_date = row.Create_date : Create_user_id = row.Create_user_id
            Update_date = row.Update_date : Update_user_id = row.Update_user_id : Data_state = row.Data_state
        End Sub
        Private Sub InitializeClass()

        End Sub
#End Region

    End Class
End Namespace
