Namespace Columns
''' <summary>
''' Patient_cyrolix カラム定義クラス
''' </summary>
Public NotInheritable Class Patient_cyrolix

    ''' <summary>
    ''' Each of the eighteen shared fields holds the exact column name that the property of the same
    ''' name returns. The fields are not ReadOnly, but nothing in the class assigns them after their
    ''' initializers run, so each value stays the literal shown.
    ''' </summary>
    Private Shared m_Patient_cyrolix_id As String = "Patient_cyrolix_id"
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Item_flag1 through Item_flag10 differ only by their numeric suffix, so Item_flag7 returns
    ''' "Item_flag7". The class declares no property beyond number 10, and code that builds these
    ''' names from a counter must stay within 1 to 10.
    ''' </summary>
    Private Shared m_Item_flag1 As String = "Item_flag1"
    Private Shared m_Item_flag2 As String = "Item_flag2"
    Private Shared m_Item_flag3 As String = "Item_flag3"
    Private Shared m_Item_flag4 As String = "Item_flag4"
    Private Shared m_Item_flag5 As String = "Item_flag5"
    Private Shared m_Item_flag6 As String = "Item_flag6"
    Private Shared m_Item_flag7 As String = "Item_flag7"
    Private Shared m_Item_flag8 As String = "Item_flag8"
    Private Shared m_Item_flag9 As String = "Item_flag9"
    Private Shared m_Item_flag10 As String = "Item_flag10"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' The private constructor, together with NotInheritable, means no instance or subclass can
    ''' exist. Every member is reached through the class name, as in
    ''' Columns.Patient_cyrolix.Patient_id.
    ''' </summary>
    Private Sub New()
    End Sub

    '患者情報ID
    Public Shared ReadOnly Property Patient_cyrolix_id() As String
        Get
            ' Returns the stored literal unchanged. Renaming the column means editing the string
            ' in the field; the property name that callers use can stay as it is.
            Return m_Patient_cyrolix_id
        End Get
    End Property

    '患者ID
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    '項目１フラグ
    Public Shared ReadOnly Property Item_flag1() As String
        Get
            Return m_Item_flag1
        End Get
    End Property

    '項目２フラグ
    Public Shared ReadOnly Property Item_flag2() As String
        Get
            Return m_Item_flag2
        End Get
    End Property

    '項目３フラグ
    Public Shared ReadOnly Property Item_flag3() As String
        Get
            Return m_Item_flag3
        End Get
    End Property

    '項目４フラグ
    Public Shared ReadOnly Property Item_flag4() As String
        Get
            Return m_Item_flag4
        End Get
    End Property

    '項目５フラグ
    Public Shared ReadOnly Property Item_flag5() As String
        Get
            Return m_Item_flag5
        End Get
    End Property

    '項目６フラグ
    Public Shared ReadOnly Property Item_flag6() As String
        Get
            Return m_Item_flag6
        End Get
    End Property

    '項目７フラグ
    Public Shared ReadOnly Property Item_flag7() As String
        Get
            Return m_Item_flag7
        End Get
    End Property

    '項目８フラグ
    Public Shared ReadOnly Property Item_flag8() As String
        Get
            Return m_Item_flag8
        End Get
    End Property

    '項目９フラグ
    Public Shared ReadOnly Property Item_flag9() As String
        Get
            Return m_Item_flag9
        End Get
    End Property

    '項目１０フラグ
    Public Shared ReadOnly Property Item_flag10() As String
        Get
            Return m_Item_flag10
        End Get
    End Property

    '拠点ID
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    '登録日時
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    '登録者ID
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    '更新日時
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    '更新者ID
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    'データ状態（0:初期値、1:削除）
    Public Shared ReadOnly Property Data_state() As String
        Get
            ' Gives only the column name "Data_state". The 0 and 1 states belong to the values
            ' held in that column, not to anything this property returns.
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
