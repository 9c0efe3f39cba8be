' Supplies the column names of Toyokaisu as shared read-only string properties, each returning a
' literal equal to its own name, on a sealed class that cannot be instantiated.
Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Toyokaisu からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Toyokaisu
        ''' <summary>
        ''' Toyokaisu_code
        ''' </summary>
        Public Shared ReadOnly Property Toyokaisu_code As String
            Get
                ' Toyokaisu_ prefixes the first three keys; the suffix alone tells them apart.
                Return "Toyokaisu_code"
            End Get
        End Property
        ''' <summary>
        ''' Toyokaisu_mei
        ''' </summary>
        Public Shared ReadOnly Property Toyokaisu_mei As String
            Get
                ' The mei suffix is kept as spelt; this getter only names the key.
                Return "Toyokaisu_mei"
            End Get
        End Property
        ''' <summary>
        ''' Toyokaisu_keisu
        ''' </summary>
        Public Shared ReadOnly Property Toyokaisu_keisu As String
            Get
                ' The keisu suffix is returned verbatim; no value or factor is held here.
                Return "Toyokaisu_keisu"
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
        ''' Private and empty, so callers use Columns.Toyokaisu members without any instance.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
