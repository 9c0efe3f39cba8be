' Holds the twenty-one column names of an input set table as shared read-only strings, each equal
' to its property name. The class keeps no per-instance state. Each property returns its private
' shared field, set by its initializer before first use. It shares Set_code, Input_code,
' Start_date, End_date, Base_id and the audit names with Inputcd. Many names here differ only by a
' trailing digit, so a mistyped property still compiles and silently selects a neighbouring
' column.
Namespace Columns
Public NotInheritable Class Inputset
     '入力セット区分
    Private Shared m_Set_code As String = "Set_code"
     'セットID
    Private Shared m_Set_id As String = "Set_id"
     '入力コード
    Private Shared m_Input_code As String = "Input_code"
     '数量１
    Private Shared m_Amount1 As String = "Amount1"
     '数量２
    Private Shared m_Amount2 As String = "Amount2"
     '回数
    Private Shared m_Count_number As String = "Count_number"
     'コメント
    Private Shared m_Comment As String = "Comment"
     '入力値１
    Private Shared m_Input_value1 As String = "Input_value1"
     '入力値２
    Private Shared m_Input_value2 As String = "Input_value2"
     '入力値３
    Private Shared m_Input_value3 As String = "Input_value3"
     '入力値４
    Private Shared m_Input_value4 As String = "Input_value4"
     '入力項目区分　1：テキスト項目、2：チェック項目、3：コード項目、4：入力値項目
    Private Shared m_Input_division As String = "Input_division"
     '変換フラグ
    Private Shared m_Convert As String = "Convert"
     '開始日付
    Private Shared m_Start_date As String = "Start_date"
     '終了日付
    Private Shared m_End_date As String = "End_date"
     '事業所ID
    Private Shared m_Base_id As String = "Base_id"
     '作成日付
    Private Shared m_Create_date As String = "Create_date"
     '作成者ID
    Private Shared m_Create_user_id As String = "Create_user_id"
     '更新日付
    Private Shared m_Update_date As String = "Update_date"
     '更新者ID
    Private Shared m_Update_user_id As String = "Update_user_id"
     'データ状態
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' A private constructor prevents instances; all members are shared.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property Set_code() As String
        Get
            Return m_Set_code
        End Get
    End Property
    ''' <summary>
    ''' Set_id and Set_code are distinct strings, and only Set_code also appears in Inputcd.
    ''' </summary>
    Public Shared ReadOnly Property Set_id() As String
        Get
            Return m_Set_id
        End Get
    End Property
    Public Shared ReadOnly Property Input_code() As String
        Get
            Return m_Input_code
        End Get
    End Property
    ''' <summary>
    ''' Amount1 and Amount2 differ only in their digit, as do Input_value1 to Input_value4. A wrong
    ''' digit still compiles and names the adjacent column.
    ''' </summary>
    Public Shared ReadOnly Property Amount1() As String
        Get
            Return m_Amount1
        End Get
    End Property
    Public Shared ReadOnly Property Amount2() As String
        Get
            Return m_Amount2
        End Get
    End Property
    Public Shared ReadOnly Property Count_number() As String
        Get
            Return m_Count_number
        End Get
    End Property
    ''' <summary>
    ''' Returns "Comment", the same string as Inspection_data.Comment.
    ''' </summary>
    Public Shared ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property
    Public Shared ReadOnly Property Input_value1() As String
        Get
            Return m_Input_value1
        End Get
    End Property
    Public Shared ReadOnly Property Input_value2() As String
        Get
            Return m_Input_value2
        End Get
    End Property
    Public Shared ReadOnly Property Input_value3() As String
        Get
            Return m_Input_value3
        End Get
    End Property
    Public Shared ReadOnly Property Input_value4() As String
        Get
            Return m_Input_value4
        End Get
    End Property
    ''' <summary>
    ''' Input_division returns just the column name. The meaning of its numeric values, listed above
    ''' its field, is neither checked nor mapped in this class.
    ''' </summary>
    Public Shared ReadOnly Property Input_division() As String
        Get
            Return m_Input_division
        End Get
    End Property
    ''' <summary>
    ''' Convert returns "Convert". Inside this class the property name takes precedence over the
    ''' System.Convert type, so any code added here that needs that type must qualify it.
    ''' </summary>
    Public Shared ReadOnly Property Convert() As String
        Get
            Return m_Convert
        End Get
    End Property
    ''' <summary>
    ''' Start_date and End_date match the strings used by Inputcd, Hosp and Inclusive.
    ''' </summary>
    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property
    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property


End Class
End Namespace
