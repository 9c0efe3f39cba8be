' Account_layout adds constructors to the layout model it inherits. An instance can be built
' empty, from explicit values, or from a schema row. Both value-filling constructors copy each
' argument or row column onto the inherited property of the same name inside one With block, and
' they do no checking or conversion of their own. Only the parameterless constructor runs
' InitializeClass, and that routine is empty, so a default instance holds whatever the base class
' sets up. Both filling constructors touch the same set of properties, so a property added to one
' should be added to the other.
Imports FENDAZA.Common.Enums

Namespace Business
''' <summary>
''' Adds no fields or methods of its own. Every value lives in the inherited model properties, so
''' code written against the base type can take an instance of this class unchanged.
''' </summary>
Public Class Account_layout
    Inherits FENDAZA.Models.Account_layout

#Region "コンストラクタ"

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        'クラス内部初期化処理を最後にコールしてください。
        InitializeClass()
    End Sub

    ''' <summary>
    ''' プロパティ指定コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal account_layout_id As Integer, _
                ByVal layout_kbn As AccountLayoutKbn, _
                ByVal item_show_flag1 As Boolean, _
                ByVal item_show_flag2 As Boolean, _
                ByVal item_show_flag3 As Boolean, _
                ByVal item_show_flag4 As Boolean, _
                ByVal item_show_flag5 As Boolean, _
                ByVal item_show_flag6 As Boolean, _
                ByVal item_show_flag7 As Boolean, _
                ByVal item_show_flag8 As Boolean, _
                ByVal item_show_flag9 As Boolean, _
                ByVal item_show_flag10 As Boolean, _
                ByVal item_show_flag11 As Boolean, _
                ByVal item_show_flag12 As Boolean, _
                ByVal item_show_flag13 As Boolean, _
                ByVal item_show_flag14 As Boolean, _
                ByVal item_show_flag15 As Boolean, _
                ByVal item_show_flag16 As Boolean, _
                ByVal item_show_flag17 As Boolean, _
                ByVal item_show_flag18 As Boolean, _
                ByVal item_show_flag19 As Boolean, _
                ByVal item_show_flag20 As Boolean, _
                ByVal item_show_flag21 As Boolean, _
                ByVal item_show_flag22 As Boolean, _
                ByVal item_show_flag23 As Boolean, _
                ByVal item_show_flag24 As Boolean, _
                ByVal item_show_flag25 As Boolean, _
                ByVal item_show_flag26 As Boolean, _
                ByVal item_show_flag27 As Boolean, _
                ByVal item_show_flag28 As Boolean, _
                ByVal item_show_flag29 As Boolean, _
                ByVal item_show_flag30 As Boolean, _
                 ByVal base_id As Integer, _
                 ByVal create_date As DateTime, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As DateTime, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)


        'プロパティ値設定
        With Me
            ' Arguments bind by position, and all thirty flags are Boolean, so a call that shifts
            ' a flag by one slot still compiles. Each flag goes only to the property with the same
            ' number; for example, item_show_flag7 lands in Item_show_flag7 and nowhere else.
            .Account_layout_id = account_layout_id
            ' Layout_kbn takes the AccountLayoutKbn value as given. Nothing here checks that it is
            ' a defined member of the enum.
            .Layout_kbn = layout_kbn
            .Item_show_flag1 = item_show_flag1
            .Item_show_flag2 = item_show_flag2
            .Item_show_flag3 = item_show_flag3
            .Item_show_flag4 = item_show_flag4
            .Item_show_flag5 = item_show_flag5
            .Item_show_flag6 = item_show_flag6
            .Item_show_flag7 = item_show_flag7
            .Item_show_flag8 = item_show_flag8
            .Item_show_flag9 = item_show_flag9
            .Item_show_flag10 = item_show_flag10
            .Item_show_flag11 = item_show_flag11
            .Item_show_flag12 = item_show_flag12
            .Item_show_flag13 = item_show_flag13
            .Item_show_flag14 = item_show_flag14
            .Item_show_flag15 = item_show_flag15
            .Item_show_flag16 = item_show_flag16
            .Item_show_flag17 = item_show_flag17
            .Item_show_flag18 = item_show_flag18
            .Item_show_flag19 = item_show_flag19
            .Item_show_flag20 = item_show_flag20
            .Item_show_flag21 = item_show_flag21
            .Item_show_flag22 = item_show_flag22
            .Item_show_flag23 = item_show_flag23
            .Item_show_flag24 = item_show_flag24
            .Item_show_flag25 = item_show_flag25
            .Item_show_flag26 = item_show_flag26
            .Item_show_flag27 = item_show_flag27
            .Item_show_flag28 = item_show_flag28
            .Item_show_flag29 = item_show_flag29
            .Item_show_flag30 = item_show_flag30
            ' The base id, the creation and update stamps and their user ids are stored exactly as
            ' passed. This constructor does not fill in the current time or user, so the caller
            ' has to supply them.
            .Base_id = base_id
            .Create_date = create_date
            .Create_user_id = create_user_id
            .Update_date = update_date
            .Update_user_id = update_user_id
            ' Data_state is copied from the argument rather than set to a fixed value, so an
            ' instance built here reports whatever state the caller passes.
            .Data_state = data_state
        End With

    End Sub

    ''' <summary>
    ''' スキーマデータロウオブジェクトを受取るコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal row As Schema.Account_layoutRow)

        'プロパティ値設定
        With Me
            ' Mirrors the value constructor property for property, reading each value from the row
            ' instead of an argument. The row is dereferenced immediately, so passing Nothing
            ' fails on this first read.
            .Account_layout_id = row.Account_layout_id
            ' No conversion happens between the row and the object; the layout kind and all thirty
            ' flags move across one to one.
            .Layout_kbn = row.Layout_kbn
            .Item_show_flag1 = row.Item_show_flag1
            .Item_show_flag2 = row.Item_show_flag2
            .Item_show_flag3 = row.Item_show_flag3
            .Item_show_flag4 = row.Item_show_flag4
            .Item_show_flag5 = row.Item_show_flag5
            .Item_show_flag6 = row.Item_show_flag6
            .Item_show_flag7 = row.Item_show_flag7
            .Item_show_flag8 = row.Item_show_flag8
            .Item_show_flag9 = row.Item_show_flag9
            .Item_show_flag10 = row.Item_show_flag10
            .Item_show_flag11 = row.Item_show_flag11
            .Item_show_flag12 = row.Item_show_flag12
            .Item_show_flag13 = row.Item_show_flag13
            .Item_show_flag14 = row.Item_show_flag14
            .Item_show_flag15 = row.Item_show_flag15
            .Item_show_flag16 = row.Item_show_flag16
            .Item_show_flag17 = row.Item_show_flag17
            .Item_show_flag18 = row.Item_show_flag18
            .Item_show_flag19 = row.Item_show_flag19
            .Item_show_flag20 = row.Item_show_flag20
            .Item_show_flag21 = row.Item_show_flag21
            .Item_show_flag22 = row.Item_show_flag22
            .Item_show_flag23 = row.Item_show_flag23
            .Item_show_flag24 = row.Item_show_flag24
            .Item_show_flag25 = row.Item_show_flag25
            .Item_show_flag26 = row.Item_show_flag26
            .Item_show_flag27 = row.Item_show_flag27
            .Item_show_flag28 = row.Item_show_flag28
            .Item_show_flag29 = row.Item_show_flag29
            .Item_show_flag30 = row.Item_show_flag30
            .Base_id = row.Base_id
            .Create_date = row.Create_date
            .Create_user_id = row.Create_user_id
            .Update_date = row.Update_date
            .Update_user_id = row.Update_user_id
            ' The object takes the row's Data_state rather than a fresh one.
            .Data_state = row.Data_state
        End With

    End Sub

#End Region

#Region "主要メソッド"

    ''' <summary>
    ''' 内部初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializeClass()
        'コンストラクタの最後で呼ぶことでオブジェクトの初期状態を定義します。

    End Sub
#End Region

#Region "メソッド"

#End Region

End Class
End Namespace
