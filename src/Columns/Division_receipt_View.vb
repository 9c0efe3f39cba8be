' Supplies the column names of the receipt work-data view as string constants, so code that reads
' or writes those columns can use a property instead of typing the literal. The constructor is
' private and the class is NotInheritable, so no instance or subclass can exist and every member
' is reached through the type name, for example Columns.Division_receipt_View.Tensu. Each public
' property returns a private shared field, and each field is initialized to a string spelled
' exactly like its property's name. The shared initializers run before any shared member is first
' used, so callers need no setup call or call order.
Namespace Columns
''' <summary>
''' 診療報酬レセプト作業データのカラム値を提供します。
''' </summary>
Public NotInheritable Class Division_receipt_View

#Region " Constructors "

    ''' <summary>
    ''' <c>Division_receipt_View</c> クラスのインスタンスを初期化します。
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region " Column Names "

    ''' <summary>項目名</summary>
    Public Shared ReadOnly Property Division_receipt_id As String
        Get
            ' The getter has no logic of its own; it returns the field's current value, here
            ' "Division_receipt_id", so the spelling a caller gets is decided only by the field
            ' initializer further down.
            Return m_Division_receipt_id
        End Get
    End Property
    ''' <summary>
    ''' "Division_receipt_sum_id" is a different string from the "Create_division_receipt_sum_id"
    ''' column named in Division_work_sum, so a lookup by one name will not find a column stored
    ''' under the other.
    ''' </summary>
    Public Shared ReadOnly Property Division_receipt_sum_id As String
        Get
            Return m_Division_receipt_sum_id
        End Get
    End Property
    Public Shared ReadOnly Property Zainum As String
        Get
            Return m_Zainum
        End Get
    End Property
    Public Shared ReadOnly Property Rennum As String
        Get
            Return m_Rennum
        End Get
    End Property
    Public Shared ReadOnly Property Division_category As String
        Get
            Return m_Division_category
        End Get
    End Property
    Public Shared ReadOnly Property Syoho_kbn As String
        Get
            Return m_Syoho_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Division_code As String
        Get
            Return m_Division_code
        End Get
    End Property
    ''' <summary>
    ''' This view names "Treatment_user_name", while Division_work_sum names "Treatment_user_id";
    ''' the two strings differ, so neither property can stand in for the other when columns are
    ''' matched by name.
    ''' </summary>
    Public Shared ReadOnly Property Treatment_user_name As String
        Get
            Return m_Treatment_user_name
        End Get
    End Property
    Public Shared ReadOnly Property Master_code As String
        Get
            Return m_Master_code
        End Get
    End Property
    Public Shared ReadOnly Property Master_kind As String
        Get
            Return m_Master_kind
        End Get
    End Property
    Public Shared ReadOnly Property Suryo As String
        Get
            Return m_Suryo
        End Get
    End Property
    ''' <summary>
    ''' The returned text keeps the all-capital spelling "AUTO_KBN", unlike the mixed-case names
    ''' around it, so any case-sensitive comparison has to use this exact form.
    ''' </summary>
    Public Shared ReadOnly Property AUTO_KBN As String
        Get
            Return m_AUTO_KBN
        End Get
    End Property
    Public Shared ReadOnly Property Tensu_discrimination As String
        Get
            Return m_Tensu_discrimination
        End Get
    End Property
    Public Shared ReadOnly Property Tensu As String
        Get
            Return m_Tensu
        End Get
    End Property
    Public Shared ReadOnly Property Input_comment As String
        Get
            Return m_Input_comment
        End Get
    End Property
    ''' <summary>
    ''' Input_1 to Input_4 are four separate properties whose digit is part of the column name;
    ''' there is no indexed accessor, so code that picks one by number has to choose the property
    ''' itself.
    ''' </summary>
    Public Shared ReadOnly Property Input_1 As String
        Get
            Return m_Input_1
        End Get
    End Property
    Public Shared ReadOnly Property Input_2 As String
        Get
            Return m_Input_2
        End Get
    End Property
    Public Shared ReadOnly Property Input_3 As String
        Get
            Return m_Input_3
        End Get
    End Property
    Public Shared ReadOnly Property Input_4 As String
        Get
            Return m_Input_4
        End Get
    End Property
    Public Shared ReadOnly Property Start_date As String
        Get
            Return m_Start_date
        End Get
    End Property
    Public Shared ReadOnly Property End_date As String
        Get
            Return m_End_date
        End Get
    End Property
    Public Shared ReadOnly Property Medical_name As String
        Get
            Return m_Medical_name
        End Get
    End Property
    Public Shared ReadOnly Property Medical_no As String
        Get
            Return m_Medical_no
        End Get
    End Property
    Public Shared ReadOnly Property Kikaku_name As String
        Get
            Return m_Kikaku_name
        End Get
    End Property
    ''' <summary>
    ''' Base_id and the five names after it, Create_date through Data_state, return the same strings
    ''' in every class of this namespace, so Division_receipt_View.Base_id and Dm_control.Base_id
    ''' both give "Base_id".
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

    ''' <summary>項目名</summary>
    Private Shared m_Division_receipt_id As String = "Division_receipt_id"
    ''' <summary>
    ''' The fields are Private Shared with initializers and no code in this class assigns them
    ''' again, so each property returns the same string on every call for the life of the
    ''' application domain.
    ''' </summary>
    Private Shared m_Division_receipt_sum_id As String = "Division_receipt_sum_id"
    Private Shared m_Zainum As String = "Zainum"
    Private Shared m_Rennum As String = "Rennum"
    Private Shared m_Division_category As String = "Division_category"
    Private Shared m_Syoho_kbn As String = "Syoho_kbn"
    Private Shared m_Division_code As String = "Division_code"
    Private Shared m_Treatment_user_name As String = "Treatment_user_name"
    Private Shared m_Master_code As String = "Master_code"
    Private Shared m_Master_kind As String = "Master_kind"
    Private Shared m_Suryo As String = "Suryo"
    Private Shared m_AUTO_KBN As String = "AUTO_KBN"
    Private Shared m_Tensu_discrimination As String = "Tensu_discrimination"
    Private Shared m_Tensu As String = "Tensu"
    Private Shared m_Input_comment As String = "Input_comment"
    Private Shared m_Input_1 As String = "Input_1"
    Private Shared m_Input_2 As String = "Input_2"
    Private Shared m_Input_3 As String = "Input_3"
    Private Shared m_Input_4 As String = "Input_4"
    Private Shared m_Start_date As String = "Start_date"
    Private Shared m_End_date As String = "End_date"
    Private Shared m_Medical_name As String = "Medical_name"
    Private Shared m_Medical_no As String = "Medical_no"
    Private Shared m_Kikaku_name As String = "Kikaku_name"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

#End Region

End Class
End Namespace
