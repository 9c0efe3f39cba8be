' Supplies the column names of Treatment_unit as shared read-only string properties, each
' returning a literal equal to its own name, on a sealed class that cannot be instantiated; unlike
' the other column classes shown, it has no Base_id key.
Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Treatment_unit からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Treatment_unit
        ''' <summary>
        ''' Treatment_unit_code
        ''' </summary>
        Public Shared ReadOnly Property Treatment_unit_code As String
            Get
                ' Same text as the Treatment_unit_code key of Treatment_user.
                Return "Treatment_unit_code"
            End Get
        End Property
        ''' <summary>
        ''' Treatment_unit_name
        ''' </summary>
        Public Shared ReadOnly Property Treatment_unit_name As String
            Get
                ' Differs from Treatment_unit_code only in the final part.
                Return "Treatment_unit_name"
            End Get
        End Property
        ''' <summary>
        ''' Start_date
        ''' </summary>
        Public Shared ReadOnly Property Start_date As String
            Get
                ' Start_date and End_date appear in no other class shown; Expire_date is a
                ' separate key elsewhere.
                Return "Start_date"
            End Get
        End Property
        ''' <summary>
        ''' End_date
        ''' </summary>
        Public Shared ReadOnly Property End_date As String
            Get
                ' Paired with Start_date; the class holds names only, no date range check.
                Return "End_date"
            End Get
        End Property
        ''' <summary>
        ''' Create_date
        ''' </summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                ' Follows End_date directly, since this class has no Base_id key.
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
        ''' Private and empty, so no instance of Treatment_unit can be created from outside.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
