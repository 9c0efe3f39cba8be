' Exposes the column names of the age dictionary as fixed strings through shared read-only
' properties on a class that can be neither created nor inherited, so Columns.Agetbl.Age_min
' returns "Age_min".
Imports System.Data.SqlClient

Namespace Columns
#Region " Agetbl "
    ''' <summary>
    ''' 年齢辞書
    ''' </summary>
    Public NotInheritable Class Agetbl
        ''' <summary>
        ''' Wrd_code and Kwd_code are distinct strings. Each field holds its own name without the m_
        ''' prefix, set once before first use.
        ''' </summary>
        Private Shared m_Wrd_code As String = "Wrd_code"
        Private Shared m_Kwd_code As String = "Kwd_code"
        Private Shared m_Wrd_name As String = "Wrd_name"
        ''' <summary>
        ''' Age_min and Age_max are two separate names. This class does not check that the minimum
        ''' is below the maximum.
        ''' </summary>
        Private Shared m_Age_min As String = "Age_min"
        Private Shared m_Age_max As String = "Age_max"
        Private Shared m_Age_tani As String = "Age_tani"
        Private Shared m_Sex_distinction As String = "Sex_distinction"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' The sole private constructor prevents instances. Access goes through the class name.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>対象者コード</summary>
        Public Shared ReadOnly Property Wrd_code As String
            Get
                Return m_Wrd_code
            End Get
        End Property
        ''' <summary>検索対象者コード</summary>
        Public Shared ReadOnly Property Kwd_code As String
            Get
                Return m_Kwd_code
            End Get
        End Property
        ''' <summary>対象者名称</summary>
        Public Shared ReadOnly Property Wrd_name As String
            Get
                Return m_Wrd_name
            End Get
        End Property
        ''' <summary>対象年齢開始範囲</summary>
        Public Shared ReadOnly Property Age_min As String
            Get
                Return m_Age_min
            End Get
        End Property
        ''' <summary>対象年齢終了範囲</summary>
        Public Shared ReadOnly Property Age_max As String
            Get
                Return m_Age_max
            End Get
        End Property
        ''' <summary>年齢単位(1:年 2:月 3:週 4:日 5:時間)</summary>
        Public Shared ReadOnly Property Age_tani As String
            Get
                ' The getter returns only "Age_tani". The unit codes in the summary are not mapped
                ' or validated here.
                Return m_Age_tani
            End Get
        End Property
        ''' <summary>性別区分(1:女性 2:男性)</summary>
        Public Shared ReadOnly Property Sex_distinction As String
            Get
                ' The sex codes in the summary are not enforced by this class, which returns just
                ' the name.
                Return m_Sex_distinction
            End Get
        End Property
        ''' <summary>拠点ID</summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>登録日時</summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>登録ユーザーID</summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>更新日時</summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>更新ユーザーID</summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>データ状態</summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
#End Region
End Namespace
