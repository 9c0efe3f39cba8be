Namespace Models
    ''' <summary>
    ''' コメントマスタ
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Comment : Inherits Common.Model

#Region " フィールド "
        ''' <summary>変更区分</summary>
        Private m_Henkou_kbn As String
        ''' <summary>マスター種別</summary>
        Private m_Master_kind As String
        ''' <summary>コメント区分</summary>
        Private m_Comment_kbn As String
        ''' <summary>パターン</summary>
        Private m_Comment_pattern As Integer
        ''' <summary>一連番号</summary>
        Private m_Comment_no As Integer
        ''' <summary>漢字有効桁数</summary>
        Private m_Kanji_keta As Integer
        ''' <summary>漢字名称</summary>
        Private m_Kanji_name As String
        ''' <summary>カナ有効桁数</summary>
        Private m_Kana_keta As Integer
        ''' <summary>カナ名称</summary>
        Private m_Kana_name As String
        ''' <summary>カラム位置1</summary>
        Private m_Clm1 As Integer
        ''' <summary>カラム桁数1</summary>
        Private m_Clm1_digits As Integer
        ''' <summary>カラム位置2</summary>
        Private m_Clm2 As Integer
        ''' <summary>カラム桁数2</summary>
        Private m_Clm2_digits As Integer
        ''' <summary>カラム位置3</summary>
        Private m_Clm3 As Integer
        ''' <summary>カラム桁数3</summary>
        Private m_Clm3_digits As Integer
        ''' <summary>カラム位置4</summary>
        Private m_Clm4 As Integer
        ''' <summary>カラム桁数4</summary>
        Private m_Clm4_digits As Integer
        ''' <summary>漢字名称変更区分</summary>
        Private m_Kanjinamehenko_kbn As String
        ''' <summary>カナ名称変更区分</summary>
        Private m_Kananamehenkou_kbn As String
        ''' <summary>コメントコード</summary>
        Private m_Comment_code As String
        ''' <summary>コメント識別</summary>
        Private m_Comment_shikibetsu As String
        ''' <summary>改正日</summary>
        Private m_Henkou_date As String
        ''' <summary>廃止日</summary>
        Private m_Haishi_date As String
        ''' <summary>予備1</summary>
        Private m_Yobi1 As String
        ''' <summary>予備2</summary>
        Private m_Yobi2 As String
        ''' <summary>予備3</summary>
        Private m_Yobi3 As String
        ''' <summary>予備4</summary>
        Private m_Yobi4 As String
        ''' <summary>予備5</summary>
        Private m_Yobi5 As String
        ''' <summary>予備6</summary>
        Private m_Yobi6 As String
        ''' <summary>予備7</summary>
        Private m_Yobi7 As String
        ''' <summary>予備8</summary>
        Private m_Yobi8 As String
        ''' <summary>適用開始日</summary>
        Private m_Start_date As Date
        ''' <summary>適用終了日</summary>
        Private m_End_date As Date
        ''' <summary>非表示フラグ</summary>
        Private m_Hidden_flag As Boolean
        ''' <summary>登録日</summary>
        Private m_Create_date As Date
        ''' <summary>登録者ID</summary>
        Private m_Create_user_id As Integer
        ''' <summary>更新日</summary>
        Private m_Update_date As Date
        ''' <summary>更新者ID</summary>
        Private m_Update_user_id As Integer
        ''' <summary>データ状態（新規追加・削除・変更）</summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region " プロパティ "

        ''' <summary>変更区分</summary>
        Public Property Henkou_kbn() As String
            Get
                ' Every property in this class passes straight through to its backing field. No
                ' validation, trimming or change tracking happens on get or set, so anything
                ' assigned, including Nothing for the String ones, comes back unchanged.
                Return m_Henkou_kbn
            End Get
            Set(ByVal Value As String)
                m_Henkou_kbn = Value
            End Set
        End Property

        ''' <summary>マスター種別</summary>
        Public Property Master_kind() As String
            Get
                Return m_Master_kind
            End Get
            Set(ByVal Value As String)
                m_Master_kind = Value
            End Set
        End Property

        ''' <summary>コメント区分</summary>
        Public Property Comment_kbn() As String
            Get
                Return m_Comment_kbn
            End Get
            Set(ByVal Value As String)
                m_Comment_kbn = Value
            End Set
        End Property

        ''' <summary>パターン</summary>
        Public Property Comment_pattern() As Integer
            Get
                Return m_Comment_pattern
            End Get
            Set(ByVal Value As Integer)
                ' Comment_pattern and Comment_no are plain Integers that start at zero. Nothing
                ' here ties them to Comment_code, so a caller deriving one from the others must
                ' keep them consistent itself.
                m_Comment_pattern = Value
            End Set
        End Property

        ''' <summary>一連番号</summary>
        Public Property Comment_no() As Integer
            Get
                Return m_Comment_no
            End Get
            Set(ByVal Value As Integer)
                m_Comment_no = Value
            End Set
        End Property

        ''' <summary>漢字有効桁数</summary>
        Public Property Kanji_keta() As Integer
            Get
                Return m_Kanji_keta
            End Get
            Set(ByVal Value As Integer)
                ' The digit count is stored apart from Kanji_name: assigning a longer name does
                ' not update it, and nothing compares the two. For example, Kanji_keta = 10 with a
                ' 12-character name is kept as given.
                m_Kanji_keta = Value
            End Set
        End Property

        ''' <summary>漢字名称</summary>
        Public Property Kanji_name() As String
            Get
                Return m_Kanji_name
            End Get
            Set(ByVal Value As String)
                m_Kanji_name = Value
            End Set
        End Property

        ''' <summary>カナ有効桁数</summary>
        Public Property Kana_keta() As Integer
            Get
                Return m_Kana_keta
            End Get
            Set(ByVal Value As Integer)
                ' The same holds for Kana_keta and Kana_name: neither is checked against or
                ' updated from the other.
                m_Kana_keta = Value
            End Set
        End Property

        ''' <summary>カナ名称</summary>
        Public Property Kana_name() As String
            Get
                Return m_Kana_name
            End Get
            Set(ByVal Value As String)
                m_Kana_name = Value
            End Set
        End Property

        ''' <summary>カラム位置1</summary>
        Public Property Clm1() As Integer
            Get
                Return m_Clm1
            End Get
            Set(ByVal Value As Integer)
                ' The four position and digit-count pairs Clm1 to Clm4 are separate Integers with
                ' no cross-check. Each reads zero until set, so an unassigned pair cannot be told
                ' apart from one set to zero.
                m_Clm1 = Value
            End Set
        End Property

        ''' <summary>カラム桁数1</summary>
        Public Property Clm1_digits() As Integer
            Get
                Return m_Clm1_digits
            End Get
            Set(ByVal Value As Integer)
                m_Clm1_digits = Value
            End Set
        End Property

        ''' <summary>カラム位置2</summary>
        Public Property Clm2() As Integer
            Get
                Return m_Clm2
            End Get
            Set(ByVal Value As Integer)
                m_Clm2 = Value
            End Set
        End Property

        ''' <summary>カラム桁数2</summary>
        Public Property Clm2_digits() As Integer
            Get
                Return m_Clm2_digits
            End Get
            Set(ByVal Value As Integer)
                m_Clm2_digits = Value
            End Set
        End Property

        ''' <summary>カラム位置3</summary>
        Public Property Clm3() As Integer
            Get
                Return m_Clm3
            End Get
            Set(ByVal Value As Integer)
                m_Clm3 = Value
            End Set
        End Property

        ''' <summary>カラム桁数3</summary>
        Public Property Clm3_digits() As Integer
            Get
                Return m_Clm3_digits
            End Get
            Set(ByVal Value As Integer)
                m_Clm3_digits = Value
            End Set
        End Property

        ''' <summary>カラム位置4</summary>
        Public Property Clm4() As Integer
            Get
                Return m_Clm4
            End Get
            Set(ByVal Value As Integer)
                m_Clm4 = Value
            End Set
        End Property

        ''' <summary>カラム桁数4</summary>
        Public Property Clm4_digits() As Integer
            Get
                Return m_Clm4_digits
            End Get
            Set(ByVal Value As Integer)
                m_Clm4_digits = Value
            End Set
        End Property

        ''' <summary>漢字名称変更区分</summary>
        Public Property Kanjinamehenko_kbn() As String
            Get
                Return m_Kanjinamehenko_kbn
            End Get
            Set(ByVal Value As String)
                ' The two name-change markers are free Strings, set independently of whether
                ' Kanji_name or Kana_name was assigned.
                m_Kanjinamehenko_kbn = Value
            End Set
        End Property

        ''' <summary>カナ名称変更区分</summary>
        Public Property Kananamehenkou_kbn() As String
            Get
                Return m_Kananamehenkou_kbn
            End Get
            Set(ByVal Value As String)
                m_Kananamehenkou_kbn = Value
            End Set
        End Property

        ''' <summary>コメントコード</summary>
        <DataObjectField(True, True, False)> _
        Public Property Comment_code() As String
            Get
                ' Comment_code and Start_date both carry DataObjectField with primary key True,
                ' identity True and nullable False, so data-bound tools see the pair as the key.
                ' This setter still accepts Nothing.
                Return m_Comment_code
            End Get
            Set(ByVal Value As String)
                m_Comment_code = Value
            End Set
        End Property

        ''' <summary>コメント識別</summary>
        Public Property Comment_shikibetsu() As String
            Get
                Return m_Comment_shikibetsu
            End Get
            Set(ByVal Value As String)
                m_Comment_shikibetsu = Value
            End Set
        End Property

        ''' <summary>改正日</summary>
        Public Property Henkou_date() As String
            Get
                ' Henkou_date and Haishi_date are Strings, unlike Start_date and End_date. No date
                ' parsing happens, so any text is kept, and ordering two of them is textual: "9"
                ' sorts after "10".
                Return m_Henkou_date
            End Get
            Set(ByVal Value As String)
                m_Henkou_date = Value
            End Set
        End Property

        ''' <summary>廃止日</summary>
        Public Property Haishi_date() As String
            Get
                Return m_Haishi_date
            End Get
            Set(ByVal Value As String)
                m_Haishi_date = Value
            End Set
        End Property

        ''' <summary>予備1</summary>
        Public Property Yobi1() As String
            Get
                ' The eight Yobi fields are unvalidated Strings that stay Nothing until assigned.
                Return m_Yobi1
            End Get
            Set(ByVal Value As String)
                m_Yobi1 = Value
            End Set
        End Property

        ''' <summary>予備2</summary>
        Public Property Yobi2() As String
            Get
                Return m_Yobi2
            End Get
            Set(ByVal Value As String)
                m_Yobi2 = Value
            End Set
        End Property

        ''' <summary>予備3</summary>
        Public Property Yobi3() As String
            Get
                Return m_Yobi3
            End Get
            Set(ByVal Value As String)
                m_Yobi3 = Value
            End Set
        End Property

        ''' <summary>予備4</summary>
        Public Property Yobi4() As String
            Get
                Return m_Yobi4
            End Get
            Set(ByVal Value As String)
                m_Yobi4 = Value
            End Set
        End Property

        ''' <summary>予備5</summary>
        Public Property Yobi5() As String
            Get
                Return m_Yobi5
            End Get
            Set(ByVal Value As String)
                m_Yobi5 = Value
            End Set
        End Property

        ''' <summary>予備6</summary>
        Public Property Yobi6() As String
            Get
                Return m_Yobi6
            End Get
            Set(ByVal Value As String)
                m_Yobi6 = Value
            End Set
        End Property

        ''' <summary>予備7</summary>
        Public Property Yobi7() As String
            Get
                Return m_Yobi7
            End Get
            Set(ByVal Value As String)
                m_Yobi7 = Value
            End Set
        End Property

        ''' <summary>予備8</summary>
        Public Property Yobi8() As String
            Get
                Return m_Yobi8
            End Get
            Set(ByVal Value As String)
                m_Yobi8 = Value
            End Set
        End Property

        ''' <summary>適用開始日</summary>
        <DataObjectField(True, True, False)> _
        Public Property Start_date() As Date
            Get
                ' Date is a value type, so a Start_date never assigned reads as Date.MinValue, not
                ' Nothing. Because it is half of the key, an unset Comment carries that value in
                ' its key.
                Return m_Start_date
            End Get
            Set(ByVal Value As Date)
                m_Start_date = Value
            End Set
        End Property

        ''' <summary>適用終了日</summary>
        Public Property End_date() As Date
            Get
                Return m_End_date
            End Get
            Set(ByVal Value As Date)
                ' Nothing checks End_date against Start_date, so an end earlier than the start is
                ' stored as given.
                m_End_date = Value
            End Set
        End Property

        ''' <summary>非表示フラグ</summary>
        Public Property Hidden_flag() As Boolean
            Get
                Return m_Hidden_flag
            End Get
            Set(ByVal Value As Boolean)
                ' Hidden_flag starts as False for a new instance, since Boolean fields default to
                ' False.
                m_Hidden_flag = Value
            End Set
        End Property

        ''' <summary>登録日</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                ' This class never fills Create_date, Create_user_id, Update_date or
                ' Update_user_id itself; they hold only what was assigned, with Date.MinValue and
                ' zero until then.
                m_Create_date = Value
            End Set
        End Property

        ''' <summary>登録者ID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>更新日</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        ''' <summary>更新者ID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>データ状態（新規追加・削除・変更）</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                ' The field is an enum, so a value cast from an Integer, as Treatment_userManager
                ' does when loading rows, is stored even when it names no DataState member.
                m_Data_state = Value
            End Set
        End Property

        ''' <summary> 
        ''' シリアル番号
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Comment has no single Integer key, since its key is Comment_code with
                ' Start_date, so every read of PrimaryID throws a plain Exception. Code that reads
                ' PrimaryID through Common.Model works for Comp_item and Contact but fails for a
                ' Comment.
                Throw New Exception("このクラスでは、このメソッドは無効です。")
            End Get
        End Property

#End Region

    End Class
End Namespace
