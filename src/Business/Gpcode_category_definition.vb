' Gives Models.Gpcode_category_definition an empty constructor and a six-argument one. There is no
' row-copy constructor, and no audit fields or data_state are set here.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Gpcode_category_definition
    Inherits Models.Gpcode_category_definition

#Region "Constructor"
    Public Sub New()
        Call MyBase.New()
        Call InitializeClass()
    End Sub

    Public Sub New(ByVal gpcode_category_id As GPCodeCategory, _
                    ByVal gpcode_category_name As String, _
                    ByVal user_mente_flag As Boolean, _
                    ByVal ex_item1 As String, _
                    ByVal ex_item2 As String, _
                    ByVal ex_item3 As String)
        ' Me. is needed because each parameter hides the like-named property in case-insensitive
        ' Visual Basic.
        Me.Gpcode_category_id = gpcode_category_id
        Me.Gpcode_category_name = gpcode_category_name
        Me.User_mente_flag = user_mente_flag
        Me.Ex_item1 = ex_item1
        Me.Ex_item2 = ex_item2
        Me.Ex_item3 = ex_item3
    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region


End Class
End Namespace
