Namespace Columns

''' <summary>
''' 郵便番号テーブル
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class Postal
    ''' <summary>
    ''' 郵便番号
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Code As String = "Code"
    ''' <summary>
    ''' 旧郵便番号
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Postal_old As String = "Postal_old"
    ''' <summary>
    ''' 新郵便番号
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Postal_new As String = "Postal_new"
    ''' <summary>
    ''' 都道府県半角カナ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pref_kana As String = "Pref_kana"
    ''' <summary>
    ''' 市区町村半角カナ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_City_kana As String = "City_kana"
    ''' <summary>
    ''' 町域半角カナ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Town_kana As String = "Town_kana"
    ''' <summary>
    ''' 都道府県
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pref As String = "Pref"
    ''' <summary>
    ''' 市区町村
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_City As String = "City"
    ''' <summary>
    ''' 町域
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Town As String = "Town"
    ''' <summary>
    ''' 町域が2町域以上の場合の取り扱い
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Town_kbn1 As String = "Town_kbn1"
    ''' <summary>
    ''' 一町域が複数の郵便番号にまたがる場合の取り扱い
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Town_kbn2 As String = "Town_kbn2"
    ''' <summary>
    ''' 小字毎に丁目を持つ町域の場合の取り扱い
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Town_kbn3 As String = "Town_kbn3"
    ''' <summary>
    ''' 丁目を有する町域の場合の取り扱い
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Town_kbn4 As String = "Town_kbn4"
    ''' <summary>
    ''' 更新区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Update_kbn As String = "Update_kbn"
    ''' <summary>
    ''' 変更区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Change_kbn As String = "Change_kbn"
    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Base_id As String = "Base_id"
    ''' <summary>
    ''' 登録日時
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Create_date As String = "Create_date"
    ''' <summary>
    ''' 登録者ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Create_user_id As String = "Create_user_id"
    ''' <summary>
    ''' 更新日時
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Update_date As String = "Update_date"
    ''' <summary>
    ''' 更新者ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Update_user_id As String = "Update_user_id"
    ''' <summary>
    ''' 状態フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
        ' 処理なし
    End Sub

    ''' <summary>
    ''' 郵便番号
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Code() As String
        Get
            ' The key column is named "Code". Postal_old and Postal_new are separate columns, so
            ' these three names cannot be used in place of one another.
            Return m_Code
        End Get
    End Property
    ''' <summary>
    ''' 旧郵便番号
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Postal_old() As String
        Get
            ' Postal_old and Postal_new differ only in their last word. Swapping them still
            ' compiles and still names a real column.
            Return m_Postal_old
        End Get
    End Property
    ''' <summary>
    ''' 新郵便番号
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Postal_new() As String
        Get
            Return m_Postal_new
        End Get
    End Property
    ''' <summary>
    ''' 都道府県半角カナ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pref_kana() As String
        Get
            ' The summaries mark Pref_kana, City_kana and Town_kana as half-width kana
            ' counterparts of Pref, City and Town. Each is its own column.
            Return m_Pref_kana
        End Get
    End Property
    ''' <summary>
    ''' 市区町村半角カナ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property City_kana() As String
        Get
            Return m_City_kana
        End Get
    End Property
    ''' <summary>
    ''' 町域半角カナ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Town_kana() As String
        Get
            Return m_Town_kana
        End Get
    End Property
    ''' <summary>
    ''' 都道府県
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pref() As String
        Get
            ' Pref, City and Town carry no suffix. Adding "_kana" gives the matching kana column
            ' name, for example "City" becomes "City_kana".
            Return m_Pref
        End Get
    End Property
    ''' <summary>
    ''' 市区町村
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property City() As String
        Get
            Return m_City
        End Get
    End Property
    ''' <summary>
    ''' 町域
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Town() As String
        Get
            Return m_Town
        End Get
    End Property
    ''' <summary>
    ''' 町域が2町域以上の場合の取り扱い
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Town_kbn1() As String
        Get
            ' Town_kbn1 to Town_kbn4 each cover a different case given by their summaries. Only
            ' the digit tells them apart, so they are not interchangeable. Here the digit follows
            ' "kbn" with no separator.
            Return m_Town_kbn1
        End Get
    End Property
    ''' <summary>
    ''' 一町域が複数の郵便番号にまたがる場合の取り扱い
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Town_kbn2() As String
        Get
            Return m_Town_kbn2
        End Get
    End Property
    ''' <summary>
    ''' 小字毎に丁目を持つ町域の場合の取り扱い
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Town_kbn3() As String
        Get
            Return m_Town_kbn3
        End Get
    End Property
    ''' <summary>
    ''' 丁目を有する町域の場合の取り扱い
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Town_kbn4() As String
        Get
            Return m_Town_kbn4
        End Get
    End Property
    ''' <summary>
    ''' 更新区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Update_kbn() As String
        Get
            ' Update_kbn and Change_kbn are two separate columns.
            Return m_Update_kbn
        End Get
    End Property
    ''' <summary>
    ''' 変更区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Change_kbn() As String
        Get
            ' Change_kbn is the last of the table's own columns. Base_id and the audit columns
            ' follow with the strings shared by every class.
            Return m_Change_kbn
        End Get
    End Property
    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Base_id() As String
        Get
            ' Base_id repeats the string used in the other tables here. Qualify it by table in a
            ' join.
            Return m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' 登録日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    ''' <summary>
    ''' 登録者ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    ''' <summary>
    ''' 更新日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    ''' <summary>
    ''' 更新者ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    ''' <summary>
    ''' 状態フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Data_state() As String
        Get
            ' Data_state closes the shared audit set and has the same string in every class.
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
