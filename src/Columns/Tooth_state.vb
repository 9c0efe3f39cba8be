' Supplies the column names of Tooth_state as shared read-only string properties. Each getter
' returns a literal equal to its property name, and NotInheritable with a private constructor
' leaves only static access.
Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Tooth_state からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Tooth_state
        ''' <summary>
        ''' Tooth_state_id
        ''' </summary>
        Public Shared ReadOnly Property Tooth_state_id As String
            Get
                ' The text matches the property name exactly; renaming one without the other
                ' breaks the match.
                Return "Tooth_state_id"
            End Get
        End Property
        ''' <summary>
        ''' Tooth_state_kbn
        ''' </summary>
        Public Shared ReadOnly Property Tooth_state_kbn As String
            Get
                ' Uses the same kbn suffix as kbn keys elsewhere; only the name is given, no code
                ' values.
                Return "Tooth_state_kbn"
            End Get
        End Property
        ''' <summary>
        ''' Tooth_state_code
        ''' </summary>
        Public Shared ReadOnly Property Tooth_state_code As String
            Get
                ' Distinct from Tooth_state_kbn; code and kbn are separate keys.
                Return "Tooth_state_code"
            End Get
        End Property
        ''' <summary>
        ''' Tooth_state_name
        ''' </summary>
        Public Shared ReadOnly Property Tooth_state_name As String
            Get
                ' Name key for the state; returned as is.
                Return "Tooth_state_name"
            End Get
        End Property
        ''' <summary>
        ''' Seq
        ''' </summary>
        Public Shared ReadOnly Property Seq As String
            Get
                ' Seq also appears, with identical text, in Treatment, Treatment_category and
                ' Treatment_user.
                Return "Seq"
            End Get
        End Property
        ''' <summary>
        ''' Expire_date
        ''' </summary>
        Public Shared ReadOnly Property Expire_date As String
            Get
                ' Expire_date appears with the same text in the same classes that carry Seq.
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
                ' Shared audit-style key text, identical across the classes shown.
                Return "Create_date"
            End Get
        End Property
        ''' <summary>
        ''' Create_user_id
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                ' Identical to Create_user_id in the other classes.
                Return "Create_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Update_date
        ''' </summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                ' Identical to Update_date in the other classes.
                Return "Update_date"
            End Get
        End Property
        ''' <summary>
        ''' Update_user_id
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                ' Identical to Update_user_id in the other classes.
                Return "Update_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Data_state
        ''' </summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                ' Last key, matching Data_state in every class shown.
                Return "Data_state"
            End Get
        End Property
        ''' <summary>
        ''' Private and empty, so no instance can be created from outside.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
