' Supplies the column names of Treatment_user as shared read-only string properties, each
' returning a literal equal to its own name, on a sealed class that cannot be instantiated. Its
' Treatment_unit_code text is identical to the key of the same name in Treatment_unit.
Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Treatment_user からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Treatment_user
        ''' <summary>
        ''' Treatment_user_id
        ''' </summary>
        Public Shared ReadOnly Property Treatment_user_id As String
            Get
                ' The class's own id key; its text appears in no other class shown.
                Return "Treatment_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Treatment_user_name
        ''' </summary>
        Public Shared ReadOnly Property Treatment_user_name As String
            Get
                ' Differs from Treatment_user_id only in the final part, name versus id.
                Return "Treatment_user_name"
            End Get
        End Property
        ''' <summary>
        ''' Treatment_unit_code
        ''' </summary>
        Public Shared ReadOnly Property Treatment_unit_code As String
            Get
                ' Identical to Treatment_unit.Treatment_unit_code, so both properties yield the
                ' same string.
                Return "Treatment_unit_code"
            End Get
        End Property
        ''' <summary>
        ''' Seq
        ''' </summary>
        Public Shared ReadOnly Property Seq As String
            Get
                ' Same text as Seq in Tooth_state, Treatment and Treatment_category.
                Return "Seq"
            End Get
        End Property
        ''' <summary>
        ''' Expire_date
        ''' </summary>
        Public Shared ReadOnly Property Expire_date As String
            Get
                ' Same text as Expire_date in Tooth_state, Treatment and Treatment_category.
                Return "Expire_date"
            End Get
        End Property
        ''' <summary>
        ''' Base_id
        ''' </summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                ' Same text as Base_id in the other column classes shown, except Treatment_unit,
                ' which has none.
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
        ''' Private and empty, so the class is never instantiated; only its shared members are read.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
