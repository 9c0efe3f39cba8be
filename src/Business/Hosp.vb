' Gives Models.Hosp three constructors: empty, one argument per field, or a copy from a HospRow.
' Both filled constructors set the same fifteen properties: a change kind, group number, code,
' name, addition value, a spare string, change and abolition date strings, start and end dates,
' and audit fields. There is no id or base_id property.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Hosp
    Inherits Models.Hosp

#Region "Constructor"
    Public Sub New()
        Call MyBase.New()
        Call InitializeClass()
    End Sub

    Public Sub New(ByVal henkou_kbn As String, _
                ByVal group_no As String, _
                ByVal master_code As String, _
                ByVal master_name As String, _
                ByVal addition As Integer, _
                ByVal other1 As String, _
                ByVal henkou_date As String, _
                ByVal haishi_date As String, _
                ByVal start_date As Date, _
                ByVal end_date As Date, _
                ByVal create_date As Date, _
                ByVal create_user_id As Integer, _
                ByVal update_date As Date, _
                ByVal update_user_id As Integer, _
                ByVal data_state As DataState)

        ' Me. is required on each line because every parameter hides the property of the same
        ' name.
        Me.Henkou_kbn = henkou_kbn
        Me.Group_no = group_no
        Me.Master_code = master_code
        Me.Master_name = master_name
        ' Addition is an Integer and is stored unchanged, with no range check.
        Me.Addition = addition
        Me.Other1 = other1
        ' Henkou_date and haishi_date are strings, unlike start_date and end_date. They are copied
        ' without parsing, so their format is whatever the caller or row supplies.
        Me.Henkou_date = henkou_date
        Me.Haishi_date = haishi_date
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Does not call InitializeClass. A Nothing row throws NullReferenceException at the first
    ''' access.
    ''' </summary>
    Public Sub New(ByVal row As HospRow)
        Me.Henkou_kbn = row.Henkou_kbn
        Me.Group_no = row.Group_no
        Me.Master_code = row.Master_code
        Me.Master_name = row.Master_name
        Me.Addition = row.Addition
        Me.Other1 = row.Other1
        Me.Henkou_date = row.Henkou_date
        Me.Haishi_date = row.Haishi_date
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    Private Sub InitializeClass()
    End Sub
#End Region


End Class
End Namespace
