' Holds one memo attached to a patient, keeping both a Memo value and a Memo_text value. Members
' are inherited from FENDAZA.Models.Memo and are filled by New(), by positional parameters or from
' a MemoRow.
Option Explicit On
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Utils
Imports FENDAZA.Schema

Namespace Business


    ''' <summary>
    ''' Business Logic for メモ
    ''' </summary>
    Public Class Memo
        Inherits FENDAZA.Models.Memo

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        Sub New()

            ' InitializeClass is empty and is reached only through this constructor.
            InitializeClass()

        End Sub

        ''' <summary>
        ''' Parameter constructor
        ''' </summary>
        Sub New(
                ByVal memo_id As Integer _
                , ByVal patient_id As Integer _
                , ByVal memo As String _
                , ByVal memo_text As String _
                , ByVal base_id As Integer _
                , ByVal create_date As Date _
                , ByVal create_user_id As Integer _
                , ByVal update_date As Date _
                , ByVal update_user_id As Integer _
                , ByVal data_state As FENDAZA.Common.Enums.DataState _
                )

            ' Each parameter shadows the member with the same name in another case, so Me. is what
            ' writes the member.
            Me.Memo_id = memo_id
            Me.Patient_id = patient_id
            ' Memo and Memo_text are stored independently; neither is derived from the other, so
            ' they can differ.
            Me.Memo = memo
            Me.Memo_text = memo_text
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
        Sub New(ByVal row As MemoRow)

            ' Copies the same 10 members from row; a row of Nothing fails here before any member
            ' is set.
            Me.Memo_id = row.Memo_id
            Me.Patient_id = row.Patient_id
            Me.Memo = row.Memo
            Me.Memo_text = row.Memo_text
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
