' Builds a visit-history record on top of the inherited Visit_history_common model, either empty,
' from eleven arguments, or from a Schema.Visit_history_commonRow. The region labelled as a
' destructor holds only InitializeClass, which runs at construction and only from the
' parameterless constructor. The argument and row paths set identical member lists in identical
' order.
Imports FENDAZA.Schema

Namespace Business
''' <summary>
''' Storage lives entirely in the inherited model.
''' </summary>
Public Class Visit_history_common
    Inherits FENDAZA.Models.Visit_history_common

#Region " Class Constructor "

    '------------------------------------------------------------------------------------
    '
    '                       Visit_history_common Class Constructor
    '
    '   This class has been designed to ease the use of coding.
    '------------------------------------------------------------------------------------

    Public Sub New()
        ' InitializeClass runs no statements, so this instance keeps the model's defaults.
        InitializeClass()
    End Sub

    ''' <summary>
    ''' visit_time is a String kept apart from the Date visit_date, and the two are never merged. A
    ''' visit_date at midnight with visit_time "10:30" keeps both values exactly as passed, and an
    ''' empty or malformed time string is not checked.
    ''' </summary>
    Public Sub New( _
            ByVal visit_history_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal visit_date As Date, _
            ByVal visit_time As String, _
            ByVal account_id As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Without Me. each line would assign the parameter to itself, because VB resolves the
        ' lowercase name to the parameter, which hides the same-named member.
        Me.Visit_history_id = visit_history_id
        Me.Patient_id = patient_id
        Me.Visit_date = visit_date
        Me.Visit_time = visit_time
        Me.Account_id = account_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state

    End Sub
    '------------------------------------------------------------------------------------


    Public Sub New(ByVal row As Schema.Visit_history_commonRow)
        ' Row values are copied unchanged. Any exception raised while reading a column stops
        ' construction.
        Me.Visit_history_id = row.Visit_history_id
        Me.Patient_id = row.Patient_id
        Me.Visit_date = row.Visit_date
        Me.Visit_time = row.Visit_time
        Me.Account_id = row.Account_id
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state


    End Sub

#End Region

#Region " Class Destructor "


    '------------------------------------------------------------------------------------
    '
    '                   Visit_history_common Private Methods
    '
    '------------------------------------------------------------------------------------
    Private Sub InitializeClass()

    End Sub

#End Region

#Region "Medthod"

    '------------------------------------------------------------------------------------
    '
    '                   Visit_history_common Public Methods
    '
    '------------------------------------------------------------------------------------


#End Region

End Class
End Namespace
