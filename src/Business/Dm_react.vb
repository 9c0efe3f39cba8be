' Business form of Models.Dm_react, holding a Patient_id, a Dm_control_id and a Dm_react_kbn
' value. It can be created empty, from values or from a schema row, and both filled constructors
' call InitializeClass last. Option Strict On requires every assignment below to convert without
' narrowing, so a row column whose type drifts from its property becomes a compile error.
Option Explicit On
Option Infer On
Option Strict On
Namespace Business
    Public Class Dm_react
        Inherits Models.Dm_react

#Region "Constructors"

        Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        Public Sub New(dm_react_id As Integer, dm_control_id As Integer, patient_id As Integer, dm_react_kbn As Common.Enums.DmReactKbn, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            MyBase.New()
            Me.Dm_react_id = dm_react_id
            Me.Dm_control_id = dm_control_id
            Me.Patient_id = patient_id
            ' Dm_react_kbn accepts any value of the DmReactKbn type, including values outside its
            ' named members.
            Me.Dm_react_kbn = dm_react_kbn
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

            InitializeClass()
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Dm_reactRow)

            MyBase.New()
            ' Copies the same fields in the same order as the value constructor. A Nothing row
            ' throws on this first read, after MyBase.New has run.
            Me.Dm_react_id = row.Dm_react_id
            Me.Dm_control_id = row.Dm_control_id
            Me.Patient_id = row.Patient_id
            Me.Dm_react_kbn = row.Dm_react_kbn
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

            InitializeClass()
        End Sub

#End Region '"Constructors"
        Private Sub InitializeClass()
        End Sub

    End Class
End Namespace
