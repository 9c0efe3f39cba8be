' Supplies the column names of Treatment_course as shared read-only string properties, each
' returning a literal equal to its own name, on a sealed class that cannot be instantiated.
Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Treatment_course からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Treatment_course
        ''' <summary>
        ''' Treatment_course_id
        ''' </summary>
        Public Shared ReadOnly Property Treatment_course_id As String
            Get
                ' The class's own id key; its text appears in no other class shown.
                Return "Treatment_course_id"
            End Get
        End Property
        ''' <summary>
        ''' Treatment_id
        ''' </summary>
        Public Shared ReadOnly Property Treatment_id As String
            Get
                ' Identical to the Treatment_id key of Treatment and Treatment_room.
                Return "Treatment_id"
            End Get
        End Property
        ''' <summary>
        ''' Count
        ''' </summary>
        Public Shared ReadOnly Property Count As String
            Get
                ' Bare Count, distinct from the Course_count key of Treatment.
                Return "Count"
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
        ''' Private and empty, so no instance can be created from outside the class.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
