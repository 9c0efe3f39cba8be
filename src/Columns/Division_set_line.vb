' Supplies the column names of the set-line table as shared string properties backed by private
' shared fields, each field initialized to text matching its property name. The class cannot be
' created or inherited, so members are read through the type name. Many names here, such as
' Zainum, Rennum, Master_code, Suryo, Tensu and Input_1 to Input_4, return the same strings as the
' matching properties of Division_receipt_View and Division_work, so rows from these tables can be
' read with one set of names.
Namespace Columns
''' <summary>
''' 診療セットテーブルのカラム値を提供します。
''' </summary>
Public NotInheritable Class Division_set_line

#Region " Constructors "

    ''' <summary>
    ''' <c>Division_set_line</c> クラスのインスタンスを初期化します。
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region " Column Names "

    ''' <summary>項目名</summary>
    Public Shared ReadOnly Property Division_set_line_id As String
        Get
            ' Returns "Division_set_line_id", the line's own identifier column; it is a different
            ' string from "Division_set_id" below, which matches the name returned by
            ' Division_set.Division_set_id.
            Return m_Division_set_line_id
        End Get
    End Property
    Public Shared ReadOnly Property Division_set_id As String
        Get
            Return m_Division_set_id
        End Get
    End Property
    ''' <summary>
    ''' "Zainum" is named here and in Division_receipt_View but not in Division_work, so code that
    ''' copies set lines into work rows has no same-named target for this column.
    ''' </summary>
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
    ''' <summary>
    ''' "Division_category" appears here, in Division_receipt_View and in Division_work_sum, but
    ''' Division_work has no property of that name.
    ''' </summary>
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
    ''' <summary>
    ''' Generic_flg, Mix_flg, Disp_suryo and Disp_unit_code return the same strings as the
    ''' properties of the same names in Division_work.
    ''' </summary>
    Public Shared ReadOnly Property Generic_flg As String
        Get
            Return m_Generic_flg
        End Get
    End Property
    Public Shared ReadOnly Property Mix_flg As String
        Get
            Return m_Mix_flg
        End Get
    End Property
    ''' <summary>
    ''' "Disp_suryo" and "Suryo" are distinct column names, so reading one never yields the other's
    ''' value.
    ''' </summary>
    Public Shared ReadOnly Property Disp_suryo As String
        Get
            Return m_Disp_suryo
        End Get
    End Property
    Public Shared ReadOnly Property Disp_unit_code As String
        Get
            Return m_Disp_unit_code
        End Get
    End Property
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
    Private Shared m_Division_set_line_id As String = "Division_set_line_id"
    ''' <summary>
    ''' The initializers set every field when the type is first used; because nothing in the class
    ''' writes to them later, the returned names do not change at run time.
    ''' </summary>
    Private Shared m_Division_set_id As String = "Division_set_id"
    Private Shared m_Zainum As String = "Zainum"
    Private Shared m_Rennum As String = "Rennum"
    Private Shared m_Division_category As String = "Division_category"
    Private Shared m_Syoho_kbn As String = "Syoho_kbn"
    Private Shared m_Division_code As String = "Division_code"
    Private Shared m_Master_code As String = "Master_code"
    Private Shared m_Master_kind As String = "Master_kind"
    Private Shared m_Suryo As String = "Suryo"
    Private Shared m_Tensu As String = "Tensu"
    Private Shared m_Input_comment As String = "Input_comment"
    Private Shared m_Input_1 As String = "Input_1"
    Private Shared m_Input_2 As String = "Input_2"
    Private Shared m_Input_3 As String = "Input_3"
    Private Shared m_Input_4 As String = "Input_4"
    Private Shared m_Generic_flg As String = "Generic_flg"
    Private Shared m_Mix_flg As String = "Mix_flg"
    Private Shared m_Disp_suryo As String = "Disp_suryo"
    Private Shared m_Disp_unit_code As String = "Disp_unit_code"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

#End Region

End Class
End Namespace
