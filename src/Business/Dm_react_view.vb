' Business form of Models.Dm_react_view, which carries the Dm_react fields together with
' Print_date and Title, the same fields Dm_control holds. It can be built empty, from values or
' from a schema row. Both filled constructors copy in the same order and call InitializeClass
' last. Option Strict On turns any narrowing between a row column and its property into a compile
' error.
Option Explicit On
Option Infer On
Option Strict On
Namespace Business
    Public Class Dm_react_view
        Inherits Models.Dm_react_view

#Region "Constructors"

        Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        Public Sub New(dm_react_id As Integer, dm_control_id As Integer, print_date As Date, title As String, patient_id As Integer, dm_react_kbn As Common.Enums.DmReactKbn, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            MyBase.New()
            Me.Dm_react_id = dm_react_id
            Me.Dm_control_id = dm_control_id
            ' Print_date and Title are copied as given, and nothing reloads them from the
            ' Dm_control named by Dm_control_id.
            Me.Print_date = print_date
            Me.Title = title
            Me.Patient_id = patient_id
            Me.Dm_react_kbn = dm_react_kbn
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

            InitializeClass()
        End Sub

        ''' <summary>
        ''' A Nothing row throws NullReferenceException at the first read below, after MyBase.New
        ''' has run.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Dm_react_viewRow)

            MyBase.New()
            Me.Dm_react_id = row.Dm_react_id
            Me.Dm_control_id = row.Dm_control_id
            Me.Print_date = row.Print_date
            Me.Title = row.Title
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
