Namespace Models
''' <summary>
''' 拠点ID・登録・更新・データ状態の共通項目を持つモデル
''' </summary>
<Serializable()> _
Public MustInherit Class ModelBase
    Inherits Common.Model

    Public Property Base_id As Integer
    Public Property Create_date As Date
    Public Property Create_user_id As Integer
    Public Property Update_date As Date
    Public Property Update_user_id As Integer
    Public Property Data_state As Common.Enums.DataState

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' An Integer property returning Nothing yields 0. Every subclass that does not
            ' override this member therefore reports 0.
            Return Nothing
        End Get
    End Property

End Class
End Namespace
