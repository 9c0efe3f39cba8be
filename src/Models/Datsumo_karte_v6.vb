' Holds one record with three key-flagged fields, Patient_no, Bui and Seq, plus a wide set of
' String, Integer and DateTime values, as a plain data object derived from FENDAZA.Common.Model.
' Every property is a direct read and write of its private field with no validation or conversion,
' so numbers kept as text, such as Count, stay text. The overridden PrimaryID gives the base Model
' Seq alone, while the DataObjectField attributes present all three key fields to data-binding
' tools. No setter touches any other field, so audit values and Data_state change only when
' assigned.
Namespace Models
''' <summary>
''' Serializable requires every field type to be serializable; all 47 fields here are String,
''' Integer, DateTime or the DataState enum.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Datsumo_karte_v6
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Patient_no, Bui and Seq are the three key-flagged fields; unlike Datsumo_karte, this class
    ''' has no separate integer id.
    ''' </summary>
    Private m_Patient_no As Integer
    Private m_Bui As Integer
    ''' <summary>
    ''' Seq is the value PrimaryID returns, so it defaults to 0 and PrimaryID reports 0 until Seq is
    ''' assigned.
    ''' </summary>
    Private m_Seq As Integer
    Private m_Plan As String
    Private m_Examination_date As DateTime
    ''' <summary>
    ''' Count is a String, so adding or comparing counts needs a parse that fails on empty or
    ''' non-numeric text; plain String comparison would order "100" before "20".
    ''' </summary>
    Private m_Count As String
    ''' <summary>
    ''' Shiyopoint and Zanpoint are independent Integers, and setting one does not change the other,
    ''' so any arithmetic between them is done outside this class. For example, values of 5 and 20
    ''' stay 5 and 20 until each is assigned.
    ''' </summary>
    Private m_Shiyopoint As Integer
    Private m_Zanpoint As Integer
    Private m_Shosyakankaku As String
    ''' <summary>
    ''' Hatsumohutosa and Hatsumomitsudo are single Strings here, whereas Datsumo_karte_sum keeps
    ''' five numbered Ke_hutosa and Ke_mitsudo slots; converting between the two needs a mapping
    ''' chosen outside this class.
    ''' </summary>
    Private m_Hatsumohutosa As String
    Private m_Hatsumomitsudo As String
    Private m_Hosseki As String
    Private m_Mounouen As String
    ''' <summary>
    ''' Hihuiro and Hiyake are free Strings, and no fixed set of values is enforced.
    ''' </summary>
    Private m_Hihuiro As String
    Private m_Hiyake As String
    ''' <summary>
    ''' Test1, Keanahosseki1 and Hihuhosseki1 form the first of three numbered triplets, repeated
    ''' for 2 and 3. Each is a separate String, so code that handles all three sets must name each
    ''' property, and the sets are not checked against one another.
    ''' </summary>
    Private m_Test1 As String
    Private m_Keanahosseki1 As String
    Private m_Hihuhosseki1 As String
    Private m_Test2 As String
    Private m_Keanahosseki2 As String
    Private m_Hihuhosseki2 As String
    Private m_Test3 As String
    Private m_Keanahosseki3 As String
    Private m_Hihuhosseki3 As String
    ''' <summary>
    ''' Hosseki and Hosseki2 are two distinct fields; writing one leaves the other unchanged.
    ''' </summary>
    Private m_Honshosya As String
    Private m_Hosseki2 As String
    ''' <summary>
    ''' Boushin and Totsu follow the same pass-through String pattern; empty text and Nothing are
    ''' kept as distinct values.
    ''' </summary>
    Private m_Boushin As String
    Private m_Totsu As String
    ''' <summary>
    ''' Biko has no length check in this class.
    ''' </summary>
    Private m_Biko As String
    ''' <summary>
    ''' Shosyajikan and Jikaishosya are Strings, so any parsing of their content is left to callers.
    ''' </summary>
    Private m_Shosyajikan As String
    Private m_Jikaishosya As String
    ''' <summary>
    ''' Jikaihiduke is a DateTime, not nullable, so a missing value reads as DateTime.MinValue;
    ''' treat that value as not set before displaying or comparing dates.
    ''' </summary>
    Private m_Jikaihiduke As DateTime
    ''' <summary>
    ''' Doctor, Nurse1 and Nurse2 are Integers that default to 0, with no check against any list.
    ''' </summary>
    Private m_Doctor As Integer
    Private m_Nurse1 As Integer
    Private m_Nurse2 As Integer
    ''' <summary>
    ''' Kusuri and Kusuriryou are both Strings; Kusuriryou is not parsed or tied to Kusuri.
    ''' </summary>
    Private m_Kusuri As String
    Private m_Kusuriryou As String
    ''' <summary>
    ''' Karteari is a String rather than a Boolean, so its accepted values are whatever callers
    ''' write.
    ''' </summary>
    Private m_Karteari As String
    ''' <summary>
    ''' The three Ml_ fields are independent; the two codes are Integers that default to 0, and
    ''' Ml_biko is free text.
    ''' </summary>
    Private m_Ml_ope_code As Integer
    Private m_Ml_part_code As Integer
    Private m_Ml_biko As String
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state keeps the DataState it is given; its default is the enum's zero value.
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState

    ''' <summary>
    ''' Leaves all 47 fields at their defaults: 0 for Integers, Nothing for Strings,
    ''' DateTime.MinValue for Examination_date, Jikaihiduke and the audit dates, and the zero
    ''' DataState.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New( _
        ByVal patient_no As Integer, _
        ByVal bui As Integer, _
        ByVal seq As Integer, _
        ByVal plan As String, _
        ByVal examination_date As DateTime, _
        ByVal count As String, _
        ByVal shiyopoint As Integer, _
        ByVal zanpoint As Integer, _
        ByVal shosyakankaku As String, _
        ByVal hatsumohutosa As String, _
        ByVal hatsumomitsudo As String, _
        ByVal hosseki As String, _
        ByVal mounouen As String, _
        ByVal hihuiro As String, _
        ByVal hiyake As String, _
        ByVal test1 As String, _
        ByVal keanahosseki1 As String, _
        ByVal hihuhosseki1 As String, _
        ByVal test2 As String, _
        ByVal keanahosseki2 As String, _
        ByVal hihuhosseki2 As String, _
        ByVal test3 As String, _
        ByVal keanahosseki3 As String, _
        ByVal hihuhosseki3 As String, _
        ByVal honshosya As String, _
        ByVal hosseki2 As String, _
        ByVal boushin As String, _
        ByVal totsu As String, _
        ByVal biko As String, _
        ByVal shosyajikan As String, _
        ByVal jikaishosya As String, _
        ByVal jikaihiduke As DateTime, _
        ByVal doctor As Integer, _
        ByVal nurse1 As Integer, _
        ByVal nurse2 As Integer, _
        ByVal kusuri As String, _
        ByVal kusuriryou As String, _
        ByVal karteari As String, _
        ByVal ml_ope_code As Integer, _
        ByVal ml_part_code As Integer, _
        ByVal ml_biko As String, _
        ByVal base_id As Integer, _
        ByVal create_date As DateTime, _
        ByVal create_user_id As Integer, _
        ByVal update_date As DateTime, _
        ByVal update_user_id As Integer, _
        ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' 患者ナンバー
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Patient_no() As Integer
        Get
            ' The DataObjectField attribute on this property flags it as primary key, identity and
            ' not nullable. Bui and Seq carry the same flags, so data-binding tools see a
            ' three-part key. The flags are metadata and do not fill or check the value.
            Return Me.m_Patient_no
        End Get
        Set(ByVal value As Integer)
            Me.m_Patient_no = value
        End Set
    End Property

    ''' <summary>
    ''' 部位
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Bui() As Integer
        Get
            ' Flagged as part of the key like Patient_no and Seq, but PrimaryID ignores it.
            Return Me.m_Bui
        End Get
        Set(ByVal value As Integer)
            Me.m_Bui = value
        End Set
    End Property

    ''' <summary>
    ''' シーケンス
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Seq() As Integer
        Get
            ' Also the value PrimaryID reports, so changing Seq changes the identifier the base
            ' Model sees.
            Return Me.m_Seq
        End Get
        Set(ByVal value As Integer)
            Me.m_Seq = value
        End Set
    End Property

    Public Property Plan() As String
        Get
            Return Me.m_Plan
        End Get
        Set(ByVal value As String)
            Me.m_Plan = value
        End Set
    End Property

    ''' <summary>
    ''' 施術日
    ''' </summary>
    Public Property Examination_date() As DateTime
        Get
            ' Examination_date and Jikaihiduke are separate values, and nothing checks their
            ' order.
            Return Me.m_Examination_date
        End Get
        Set(ByVal value As DateTime)
            Me.m_Examination_date = value
        End Set
    End Property

    ''' <summary>
    ''' ショット数
    ''' </summary>
    Public Property Count() As String
        Get
            Return Me.m_Count
        End Get
        Set(ByVal value As String)
            Me.m_Count = value
        End Set
    End Property

    Public Property Shiyopoint() As Integer
        Get
            ' The setters store any Integer they are given, including negatives; no floor at 0 is
            ' applied.
            Return Me.m_Shiyopoint
        End Get
        Set(ByVal value As Integer)
            Me.m_Shiyopoint = value
        End Set
    End Property

    ''' <summary>
    ''' 残ポイント
    ''' </summary>
    Public Property Zanpoint() As Integer
        Get
            Return Me.m_Zanpoint
        End Get
        Set(ByVal value As Integer)
            Me.m_Zanpoint = value
        End Set
    End Property

    Public Property Shosyakankaku() As String
        Get
            Return Me.m_Shosyakankaku
        End Get
        Set(ByVal value As String)
            Me.m_Shosyakankaku = value
        End Set
    End Property

    Public Property Hatsumohutosa() As String
        Get
            Return Me.m_Hatsumohutosa
        End Get
        Set(ByVal value As String)
            Me.m_Hatsumohutosa = value
        End Set
    End Property

    Public Property Hatsumomitsudo() As String
        Get
            Return Me.m_Hatsumomitsudo
        End Get
        Set(ByVal value As String)
            Me.m_Hatsumomitsudo = value
        End Set
    End Property

    Public Property Hosseki() As String
        Get
            Return Me.m_Hosseki
        End Get
        Set(ByVal value As String)
            Me.m_Hosseki = value
        End Set
    End Property

    Public Property Mounouen() As String
        Get
            Return Me.m_Mounouen
        End Get
        Set(ByVal value As String)
            Me.m_Mounouen = value
        End Set
    End Property

    ''' <summary>
    ''' 皮膚の色
    ''' </summary>
    Public Property Hihuiro() As String
        Get
            Return Me.m_Hihuiro
        End Get
        Set(ByVal value As String)
            Me.m_Hihuiro = value
        End Set
    End Property

    Public Property Hiyake() As String
        Get
            Return Me.m_Hiyake
        End Get
        Set(ByVal value As String)
            Me.m_Hiyake = value
        End Set
    End Property

    ''' <summary>
    ''' テスト照射１
    ''' </summary>
    Public Property Test1() As String
        Get
            Return Me.m_Test1
        End Get
        Set(ByVal value As String)
            Me.m_Test1 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛穴の発赤１
    ''' </summary>
    Public Property Keanahosseki1() As String
        Get
            Return Me.m_Keanahosseki1
        End Get
        Set(ByVal value As String)
            Me.m_Keanahosseki1 = value
        End Set
    End Property

    ''' <summary>
    ''' 皮膚の発赤１
    ''' </summary>
    Public Property Hihuhosseki1() As String
        Get
            Return Me.m_Hihuhosseki1
        End Get
        Set(ByVal value As String)
            Me.m_Hihuhosseki1 = value
        End Set
    End Property

    ''' <summary>
    ''' テスト照射２
    ''' </summary>
    Public Property Test2() As String
        Get
            Return Me.m_Test2
        End Get
        Set(ByVal value As String)
            Me.m_Test2 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛穴の発赤２
    ''' </summary>
    Public Property Keanahosseki2() As String
        Get
            Return Me.m_Keanahosseki2
        End Get
        Set(ByVal value As String)
            Me.m_Keanahosseki2 = value
        End Set
    End Property

    ''' <summary>
    ''' 皮膚の発赤２
    ''' </summary>
    Public Property Hihuhosseki2() As String
        Get
            Return Me.m_Hihuhosseki2
        End Get
        Set(ByVal value As String)
            Me.m_Hihuhosseki2 = value
        End Set
    End Property

    ''' <summary>
    ''' テスト照射３
    ''' </summary>
    Public Property Test3() As String
        Get
            Return Me.m_Test3
        End Get
        Set(ByVal value As String)
            Me.m_Test3 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛穴の発赤３
    ''' </summary>
    Public Property Keanahosseki3() As String
        Get
            Return Me.m_Keanahosseki3
        End Get
        Set(ByVal value As String)
            Me.m_Keanahosseki3 = value
        End Set
    End Property

    ''' <summary>
    ''' 皮膚の発赤３
    ''' </summary>
    Public Property Hihuhosseki3() As String
        Get
            Return Me.m_Hihuhosseki3
        End Get
        Set(ByVal value As String)
            Me.m_Hihuhosseki3 = value
        End Set
    End Property

    Public Property Honshosya() As String
        Get
            Return Me.m_Honshosya
        End Get
        Set(ByVal value As String)
            Me.m_Honshosya = value
        End Set
    End Property

    Public Property Hosseki2() As String
        Get
            Return Me.m_Hosseki2
        End Get
        Set(ByVal value As String)
            Me.m_Hosseki2 = value
        End Set
    End Property

    Public Property Boushin() As String
        Get
            Return Me.m_Boushin
        End Get
        Set(ByVal value As String)
            Me.m_Boushin = value
        End Set
    End Property

    Public Property Totsu() As String
        Get
            Return Me.m_Totsu
        End Get
        Set(ByVal value As String)
            Me.m_Totsu = value
        End Set
    End Property

    ''' <summary>
    ''' 備考
    ''' </summary>
    Public Property Biko() As String
        Get
            Return Me.m_Biko
        End Get
        Set(ByVal value As String)
            Me.m_Biko = value
        End Set
    End Property

    Public Property Shosyajikan() As String
        Get
            Return Me.m_Shosyajikan
        End Get
        Set(ByVal value As String)
            Me.m_Shosyajikan = value
        End Set
    End Property

    Public Property Jikaishosya() As String
        Get
            Return Me.m_Jikaishosya
        End Get
        Set(ByVal value As String)
            Me.m_Jikaishosya = value
        End Set
    End Property

    ''' <summary>
    ''' 次回日付
    ''' </summary>
    Public Property Jikaihiduke() As DateTime
        Get
            Return Me.m_Jikaihiduke
        End Get
        Set(ByVal value As DateTime)
            Me.m_Jikaihiduke = value
        End Set
    End Property

    Public Property Doctor() As Integer
        Get
            ' Doctor is stored as an Integer code. Because 0 is both the default and a value a
            ' caller could assign, the two cannot be told apart.
            Return Me.m_Doctor
        End Get
        Set(ByVal value As Integer)
            Me.m_Doctor = value
        End Set
    End Property

    Public Property Nurse1() As Integer
        Get
            Return Me.m_Nurse1
        End Get
        Set(ByVal value As Integer)
            Me.m_Nurse1 = value
        End Set
    End Property

    Public Property Nurse2() As Integer
        Get
            Return Me.m_Nurse2
        End Get
        Set(ByVal value As Integer)
            Me.m_Nurse2 = value
        End Set
    End Property

    ''' <summary>
    ''' 薬１
    ''' </summary>
    Public Property Kusuri() As String
        Get
            Return Me.m_Kusuri
        End Get
        Set(ByVal value As String)
            Me.m_Kusuri = value
        End Set
    End Property

    ''' <summary>
    ''' 薬1量
    ''' </summary>
    Public Property Kusuriryou() As String
        Get
            Return Me.m_Kusuriryou
        End Get
        Set(ByVal value As String)
            Me.m_Kusuriryou = value
        End Set
    End Property

    ''' <summary>
    ''' カルテあり
    ''' </summary>
    Public Property Karteari() As String
        Get
            Return Me.m_Karteari
        End Get
        Set(ByVal value As String)
            Me.m_Karteari = value
        End Set
    End Property

    ''' <summary>
    ''' ML照射オペコード
    ''' </summary>
    Public Property Ml_ope_code() As Integer
        Get
            Return Me.m_Ml_ope_code
        End Get
        Set(ByVal value As Integer)
            Me.m_Ml_ope_code = value
        End Set
    End Property

    ''' <summary>
    ''' ML部位コード
    ''' </summary>
    Public Property Ml_part_code() As Integer
        Get
            ' Ml_part_code is independent of Bui, and nothing checks that the two agree.
            Return Me.m_Ml_part_code
        End Get
        Set(ByVal value As Integer)
            Me.m_Ml_part_code = value
        End Set
    End Property

    ''' <summary>
    ''' ML備考
    ''' </summary>
    Public Property Ml_biko() As String
        Get
            Return Me.m_Ml_biko
        End Get
        Set(ByVal value As String)
            Me.m_Ml_biko = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return Me.m_Base_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Base_id = value
        End Set
    End Property

    ''' <summary>
    ''' 作成日時
    ''' </summary>
    Public Property Create_date() As DateTime
        Get
            ' Create_date, Create_user_id, Update_date and Update_user_id are not stamped by this
            ' class; they hold whatever was last assigned.
            Return Me.m_Create_date
        End Get
        Set(ByVal value As DateTime)
            Me.m_Create_date = value
        End Set
    End Property

    ''' <summary>
    ''' 作成者コード
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            Return Me.m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Create_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' 更新日時
    ''' </summary>
    Public Property Update_date() As DateTime
        Get
            Return Me.m_Update_date
        End Get
        Set(ByVal value As DateTime)
            Me.m_Update_date = value
        End Set
    End Property

    ''' <summary>
    ''' 更新者コード
    ''' </summary>
    Public Property Update_user_id() As Integer
        Get
            Return Me.m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' データ状態
    ''' </summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' Stored as given. Since no setter marks the object changed, callers set Data_state
            ' themselves when they alter a record.
            Return Me.m_Data_state
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me.m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Seq alone. For example, Patient_no 100, Bui 2, Seq 1 and Patient_no 100, Bui 5, Seq
    ''' 1 both report 1, so PrimaryID by itself does not separate records that share a Seq.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return Me.m_Seq
        End Get
    End Property

End Class
End Namespace
