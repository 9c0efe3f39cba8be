' Business-layer Agreement record, built empty, from values or from a Schema AgreementRow. It ties
' a description and an issue date to a file id, a patient id and an extra path, all stored
' unchanged; nothing here opens the file or checks the path.
Namespace Business
Public Class Agreement
    Inherits FENDAZA.Models.Agreement
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Agreement_id, File_id and Patient_id are all Integers in a positional list, so mixing them
    ''' up compiles silently.
    ''' </summary>
    Public Sub New(ByVal agreement_id As Integer, ByVal description As String, ByVal issue_date As Date, ByVal file_id As Integer, ByVal patient_id As Integer, ByVal extra_path As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Agreement_id = agreement_id
        Me.Description = description
        Me.Issue_date = issue_date
        Me.File_id = file_id
        Me.Patient_id = patient_id
        Me.Extra_path = extra_path
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Copies the same properties as the value constructor; a Nothing row throws
    ''' NullReferenceException at its first read.
    ''' </summary>
    Public Sub New(ByVal row As Schema.AgreementRow)
        Me.Agreement_id = row.Agreement_id
        Me.Description = row.Description
        Me.Issue_date = row.Issue_date
        Me.File_id = row.File_id
        Me.Patient_id = row.Patient_id
        Me.Extra_path = row.Extra_path
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
#End Region

#Region "クラス初期化"
    Private Sub InitializeClass()
    End Sub
#End Region
End Class
End Namespace
