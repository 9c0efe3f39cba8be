' Holds one history record tied to a medical record, patient and category, with every member
' inherited from FENDAZA.Models.Medicalrecord_history. New() runs the empty InitializeClass, while
' the other two constructors copy values from arguments or from a Medicalrecord_historyRow without
' running it.
Option Explicit On
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Utils
Imports FENDAZA.Schema

Namespace Business

    ''' <summary>
    ''' Business Logic for 診療録編集履歴（作成と更新）
    ''' </summary>
    Public Class Medicalrecord_history
        Inherits FENDAZA.Models.Medicalrecord_history

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        Sub New()

            ' Only objects built with New() pass through InitializeClass; setup placed there does
            ' not reach the other two constructors.
            InitializeClass()

        End Sub

        ''' <summary>
        ''' Parameter constructor
        ''' </summary>
        Sub New(
                ByVal medicalrecord_history_id As Integer _
                , ByVal medicalrecord_id As Integer _
                , ByVal patient_id As Integer _
                , ByVal medicalrecord_category_id As Integer _
                , ByVal seq As Integer _
                , ByVal file_id As Integer _
                , ByVal first_date As Date _
                , ByVal active_page As Integer _
                , ByVal extra_path As String _
                , ByVal base_id As Integer _
                , ByVal create_date As Date _
                , ByVal create_user_id As Integer _
                , ByVal update_date As Date _
                , ByVal update_user_id As Integer _
                , ByVal data_state As FENDAZA.Common.Enums.DataState _
                )

            ' Me. is required because each lowercase parameter shadows the member whose name
            ' differs only in case.
            Me.Medicalrecord_history_id = medicalrecord_history_id
            Me.Medicalrecord_id = medicalrecord_id
            Me.Patient_id = patient_id
            Me.Medicalrecord_category_id = medicalrecord_category_id
            ' Seq and Active_page are stored without range checks, so zero or negative values are
            ' kept.
            Me.Seq = seq
            Me.File_id = file_id
            ' First_date cannot be Nothing; passing Nothing stores Date.MinValue.
            Me.First_date = first_date
            Me.Active_page = active_page
            Me.Extra_path = extra_path
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Row constructor
        ''' </summary>
        Sub New(ByVal row As Medicalrecord_historyRow)

            ' Copies the same 15 members from row; a row of Nothing fails on this first read.
            Me.Medicalrecord_history_id = row.Medicalrecord_history_id
            Me.Medicalrecord_id = row.Medicalrecord_id
            Me.Patient_id = row.Patient_id
            Me.Medicalrecord_category_id = row.Medicalrecord_category_id
            Me.Seq = row.Seq
            Me.File_id = row.File_id
            Me.First_date = row.First_date
            Me.Active_page = row.Active_page
            Me.Extra_path = row.Extra_path
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

        End Sub

        ''' <summary>
        ''' Initialize the class when loading it
        ''' </summary>
        Private Sub InitializeClass()

        End Sub

    End Class

End Namespace
