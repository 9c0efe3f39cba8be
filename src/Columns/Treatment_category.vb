' Supplies the column names of Treatment_category as shared read-only string properties, each
' returning a literal equal to its own name, on a sealed class that cannot be instantiated.
Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Treatment_category からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Treatment_category
        ''' <summary>
        ''' Treatment_category_id
        ''' </summary>
        Public Shared ReadOnly Property Treatment_category_id As String
            Get
                ' Same text as the Treatment_category_id key of Treatment, so both classes produce
                ' an identical string.
                Return "Treatment_category_id"
            End Get
        End Property
        ''' <summary>
        ''' Treatment_category_name
        ''' </summary>
        Public Shared ReadOnly Property Treatment_category_name As String
            Get
                ' Differs from Treatment_category_id only in the final part, name versus id.
                Return "Treatment_category_name"
            End Get
        End Property
        ''' <summary>
        ''' Seq
        ''' </summary>
        Public Shared ReadOnly Property Seq As String
            Get
                ' Same text as Seq in Tooth_state, Treatment and Treatment_user.
                Return "Seq"
            End Get
        End Property
        ''' <summary>
        ''' Expire_date
        ''' </summary>
        Public Shared ReadOnly Property Expire_date As String
            Get
                ' Same text as Expire_date in Tooth_state, Treatment and Treatment_user.
                Return "Expire_date"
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
        ''' Private and empty, so the class has no instances and is read only through its name.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
