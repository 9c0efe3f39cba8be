' Supplies the column names of Toyokeiro as shared read-only string properties, each returning a
' literal equal to its own name, on a sealed class that cannot be instantiated.
Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Toyokeiro からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Toyokeiro
        ''' <summary>
        ''' Toyokeiro_code
        ''' </summary>
        Public Shared ReadOnly Property Toyokeiro_code As String
            Get
                ' Toyokeiro_code and Toyokeiro_daibunrui_code are different keys; the daibunrui
                ' part sits between prefix and suffix.
                Return "Toyokeiro_code"
            End Get
        End Property
        ''' <summary>
        ''' Toyokeiro_mei
        ''' </summary>
        Public Shared ReadOnly Property Toyokeiro_mei As String
            Get
                ' The mei suffix matches the pattern used in Toyokaisu_mei.
                Return "Toyokeiro_mei"
            End Get
        End Property
        ''' <summary>
        ''' Toyokeiro_daibunrui_code
        ''' </summary>
        Public Shared ReadOnly Property Toyokeiro_daibunrui_code As String
            Get
                ' 24 characters; differs from Toyokeiro_code by the inserted daibunrui_.
                Return "Toyokeiro_daibunrui_code"
            End Get
        End Property
        ''' <summary>
        ''' Toyokeiro_daibunrui_mei
        ''' </summary>
        Public Shared ReadOnly Property Toyokeiro_daibunrui_mei As String
            Get
                ' Pairs with Toyokeiro_daibunrui_code the way Toyokeiro_mei pairs with
                ' Toyokeiro_code.
                Return "Toyokeiro_daibunrui_mei"
            End Get
        End Property
        ''' <summary>
        ''' Base_id
        ''' </summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                ' Same text as Base_id in the other column classes shown.
                Return "Base_id"
            End Get
        End Property
        ''' <summary>
        ''' Create_date
        ''' </summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                ' Shared with Create_date in the other classes.
                Return "Create_date"
            End Get
        End Property
        ''' <summary>
        ''' Create_user_id
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                ' Shared with Create_user_id in the other classes.
                Return "Create_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Update_date
        ''' </summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                ' Shared with Update_date in the other classes.
                Return "Update_date"
            End Get
        End Property
        ''' <summary>
        ''' Update_user_id
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                ' Shared with Update_user_id in the other classes.
                Return "Update_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Data_state
        ''' </summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                ' Last key, matching Data_state in the other classes.
                Return "Data_state"
            End Get
        End Property
        ''' <summary>
        ''' Private and empty, so the class has no instances; members are read through its name.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
