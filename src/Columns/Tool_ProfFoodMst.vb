' Supplies the column names of Tool_ProfFoodMst as shared read-only properties on a sealed class
' with a private constructor, each returning a literal equal to its own property name.
Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Tool_ProfFoodMst からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Tool_ProfFoodMst
        ''' <summary>
        ''' CODE
        ''' </summary>
        Public Shared ReadOnly Property CODE As String
            Get
                ' CODE and A_NAME are in capitals, unlike the mixed-case keys after them; the
                ' literal must keep that casing to match the property.
                Return "CODE"
            End Get
        End Property
        ''' <summary>
        ''' A_NAME
        ''' </summary>
        Public Shared ReadOnly Property A_NAME As String
            Get
                ' The A_ prefix is kept verbatim; the getter does no mapping.
                Return "A_NAME"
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
                ' Shared text with the Create_date key of the other classes.
                Return "Create_date"
            End Get
        End Property
        ''' <summary>
        ''' Create_user_id
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                ' Shared text with the Create_user_id key of the other classes.
                Return "Create_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Update_date
        ''' </summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                ' Shared text with the Update_date key of the other classes.
                Return "Update_date"
            End Get
        End Property
        ''' <summary>
        ''' Update_user_id
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                ' Shared text with the Update_user_id key of the other classes.
                Return "Update_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Data_state
        ''' </summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                ' Ends the class, as Data_state ends every column class here.
                Return "Data_state"
            End Get
        End Property
        ''' <summary>
        ''' Private and empty, so the class is never instantiated; its members are used as
        ''' Columns.Tool_ProfFoodMst.CODE and so on.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
