Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models

#Region " Item9_01 "

    ''' <summary>
    ''' Template item made of forty independent checkbox flags. Each flag has three parts that must
    ''' stay in step: the property, its Description text, and the Option added in FillOptions with
    ''' the same number.
    ''' </summary>
    <Serializable()> _
    Public Class Item9_01

        Inherits ItemBase

#Region " Members "

        ''' <summary>
        ''' Flags start False, so unticked is the default. Nothing here stops related flags from
        ''' being set together, for example Option3, Option4 and Option5.
        ''' </summary>
        Private m_Option1 As Boolean
        ''' <summary>
        ''' Because the class is marked Serializable, each m_OptionN field is part of its serialized
        ''' form under the runtime's field-based serialization. Renaming or removing one changes
        ''' what that form holds and what can be read back into it.
        ''' </summary>
        Private m_Option2 As Boolean
        Private m_Option3 As Boolean
        Private m_Option4 As Boolean
        Private m_Option5 As Boolean
        Private m_Option6 As Boolean
        Private m_Option7 As Boolean
        Private m_Option8 As Boolean
        Private m_Option9 As Boolean
        Private m_Option10 As Boolean
        Private m_Option11 As Boolean
        Private m_Option12 As Boolean
        Private m_Option13 As Boolean
        Private m_Option14 As Boolean
        Private m_Option15 As Boolean
        Private m_Option16 As Boolean
        Private m_Option17 As Boolean
        Private m_Option18 As Boolean
        Private m_Option19 As Boolean
        Private m_Option20 As Boolean
        ''' <summary>
        ''' Fields map one to one onto the forty properties below. In the shown code each field is
        ''' written only by its own setter, and ToString reads the properties rather than these
        ''' fields.
        ''' </summary>
        Private m_Option21 As Boolean
        Private m_Option22 As Boolean
        Private m_Option23 As Boolean
        Private m_Option24 As Boolean
        Private m_Option25 As Boolean
        Private m_Option26 As Boolean
        Private m_Option27 As Boolean
        Private m_Option28 As Boolean
        Private m_Option29 As Boolean
        Private m_Option30 As Boolean
        Private m_Option31 As Boolean
        Private m_Option32 As Boolean
        Private m_Option33 As Boolean
        Private m_Option34 As Boolean
        Private m_Option35 As Boolean
        Private m_Option36 As Boolean
        Private m_Option37 As Boolean
        Private m_Option38 As Boolean
        Private m_Option39 As Boolean
        ''' <summary>
        ''' m_Option40 is the last flag. Adding a forty-first would need four things kept in step: a
        ''' field, a property with a Description, an Add in FillOptions with id 41, and a BoolToFlat
        ''' call in ToString.
        ''' </summary>
        Private m_Option40 As Boolean
#End Region

#Region " Properties "

        ''' <summary>
        ''' This Description text is passed to BoolToFlat in ToString. FillOptions repeats the same
        ''' text as a literal, so an edit here must be made there too.
        ''' </summary>
        <Description("★コンタクトレンズ作成不可★")> _
        Public Property Option1() As Boolean
            Get
                ' The getter returns the stored field with no computation. ToString reads this
                ' getter, not m_Option1 directly, so any logic added here would also change the
                ' flat text.
                Return m_Option1
            End Get
            Set(ByVal Value As Boolean)
                ' The setter accepts any Boolean, raises no change event and touches no other
                ' flag. Callers that want related flags cleared must clear them themselves.
                m_Option1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Option2 has the same shape as every property here: a Description attribute, a plain
        ''' getter and a plain setter over its own field.
        ''' </summary>
        <Description("次回、眼圧測定")> _
        Public Property Option2() As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal Value As Boolean)
                m_Option2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Options 3 to 5 and 7 to 9 are right-eye, left-eye and both-eye variants of one test.
        ''' Each is its own flag, and none clears another.
        ''' </summary>
        <Description("次回、右散瞳して視力検査")> _
        Public Property Option3() As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal Value As Boolean)
                m_Option3 = Value
            End Set
        End Property

        ''' <summary>
        ''' Option3, Option4 and Option5 differ only in the character before 散瞳. An exact comparison
        ''' keeps them apart, but a match on the text after that character would return all three.
        ''' </summary>
        <Description("次回、左散瞳して視力検査")> _
        Public Property Option4() As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal Value As Boolean)
                m_Option4 = Value
            End Set
        End Property

        <Description("次回、散瞳して視力検査")> _
        Public Property Option5() As Boolean
            Get
                Return m_Option5
            End Get
            Set(ByVal Value As Boolean)
                m_Option5 = Value
            End Set
        End Property

        ''' <summary>
        ''' Option6 sits between the two eye-variant groups, so ids 3 to 9 are not one group. Code
        ''' that treats that range as a block would pull Option6 in with them.
        ''' </summary>
        <Description("次回、トボグラファー検査")> _
        Public Property Option6() As Boolean
            Get
                Return m_Option6
            End Get
            Set(ByVal Value As Boolean)
                m_Option6 = Value
            End Set
        End Property

        ''' <summary>
        ''' Options 7 to 9 follow Options 3 to 5 in the same right, left, both order, so each pair
        ''' is four ids apart: 3 and 7, 4 and 8, 5 and 9.
        ''' </summary>
        <Description("次回、右散瞳して眼底検査")> _
        Public Property Option7() As Boolean
            Get
                Return m_Option7
            End Get
            Set(ByVal Value As Boolean)
                m_Option7 = Value
            End Set
        End Property

        <Description("次回、左散瞳して眼底検査")> _
        Public Property Option8() As Boolean
            Get
                Return m_Option8
            End Get
            Set(ByVal Value As Boolean)
                m_Option8 = Value
            End Set
        End Property

        <Description("次回、両眼散瞳して眼底検査")> _
        Public Property Option9() As Boolean
            Get
                Return m_Option9
            End Get
            Set(ByVal Value As Boolean)
                m_Option9 = Value
            End Set
        End Property

        <Description("次回、眼底カメラ")> _
        Public Property Option10() As Boolean
            Get
                Return m_Option10
            End Get
            Set(ByVal Value As Boolean)
                m_Option10 = Value
            End Set
        End Property

        <Description("次回、オートレフ・ケラ")> _
        Public Property Option11() As Boolean
            Get
                Return m_Option11
            End Get
            Set(ByVal Value As Boolean)
                m_Option11 = Value
            End Set
        End Property

        <Description("次回、オーバーレフ")> _
        Public Property Option12() As Boolean
            Get
                Return m_Option12
            End Get
            Set(ByVal Value As Boolean)
                m_Option12 = Value
            End Set
        End Property

        <Description("次回、色覚検査パネルD15")> _
        Public Property Option13() As Boolean
            Get
                Return m_Option13
            End Get
            Set(ByVal Value As Boolean)
                m_Option13 = Value
            End Set
        End Property

        ''' <summary>
        ''' Option14's label is the start of Option13's label. Labels are unique only as whole
        ''' strings, so a prefix or contains match on Option14's text would also hit Option13.
        ''' </summary>
        <Description("次回、色覚検査")> _
        Public Property Option14() As Boolean
            Get
                Return m_Option14
            End Get
            Set(ByVal Value As Boolean)
                m_Option14 = Value
            End Set
        End Property

        <Description("次回、メガネ処方")> _
        Public Property Option15() As Boolean
            Get
                Return m_Option15
            End Get
            Set(ByVal Value As Boolean)
                m_Option15 = Value
            End Set
        End Property

        <Description("次回、コンタクトレンズ処方")> _
        Public Property Option16() As Boolean
            Get
                Return m_Option16
            End Get
            Set(ByVal Value As Boolean)
                m_Option16 = Value
            End Set
        End Property

        ''' <summary>
        ''' Options 17 and 18 are two separate flags for related vision tests, and both can be true
        ''' at the same time.
        ''' </summary>
        <Description("次回、裸眼視力検査")> _
        Public Property Option17() As Boolean
            Get
                Return m_Option17
            End Get
            Set(ByVal Value As Boolean)
                m_Option17 = Value
            End Set
        End Property

        <Description("次回、矯正視力検査")> _
        Public Property Option18() As Boolean
            Get
                Return m_Option18
            End Get
            Set(ByVal Value As Boolean)
                m_Option18 = Value
            End Set
        End Property

        ''' <summary>
        ''' This label holds half-width parentheses and a space. The FillOptions copy must keep
        ''' those exact characters, or an equality check between the two texts fails.
        ''' </summary>
        <Description("次回、涙液分泌機能検査(BUT ゾーンクイック)")> _
        Public Property Option19() As Boolean
            Get
                Return m_Option19
            End Get
            Set(ByVal Value As Boolean)
                m_Option19 = Value
            End Set
        End Property

        <Description("次回、生体染色再検査")> _
        Public Property Option20() As Boolean
            Get
                Return m_Option20
            End Get
            Set(ByVal Value As Boolean)
                m_Option20 = Value
            End Set
        End Property

        <Description("次回、眼位")> _
        Public Property Option21() As Boolean
            Get
                Return m_Option21
            End Get
            Set(ByVal Value As Boolean)
                m_Option21 = Value
            End Set
        End Property

        ''' <summary>
        ''' Options 22 to 29 are next-visit contact lens items. Like every other flag, any number of
        ''' them can be true at once, including more than one of the lens-change options 26 to 29.
        ''' </summary>
        <Description("次回、コンタクトレンズのレンズチェック")> _
        Public Property Option22() As Boolean
            Get
                Return m_Option22
            End Get
            Set(ByVal Value As Boolean)
                m_Option22 = Value
            End Set
        End Property

        <Description("次回、コンタクトレンズのパワーチェック")> _
        Public Property Option23() As Boolean
            Get
                Return m_Option23
            End Get
            Set(ByVal Value As Boolean)
                m_Option23 = Value
            End Set
        End Property

        <Description("次回、コンタクトレンズのフィッティングチェック")> _
        Public Property Option24() As Boolean
            Get
                Return m_Option24
            End Get
            Set(ByVal Value As Boolean)
                m_Option24 = Value
            End Set
        End Property

        <Description("次回、コンタクトレンズメーカー変更")> _
        Public Property Option25() As Boolean
            Get
                Return m_Option25
            End Get
            Set(ByVal Value As Boolean)
                m_Option25 = Value
            End Set
        End Property

        <Description("次回、ハードレンズへ変更")> _
        Public Property Option26() As Boolean
            Get
                Return m_Option26
            End Get
            Set(ByVal Value As Boolean)
                m_Option26 = Value
            End Set
        End Property

        ''' <summary>
        ''' Option27 and Option38 both name one-day disposable lenses, but they are separate flags
        ''' with separate labels. Setting one does not set the other.
        ''' </summary>
        <Description("次回、ワンデーディスポへ変更")> _
        Public Property Option27() As Boolean
            Get
                Return m_Option27
            End Get
            Set(ByVal Value As Boolean)
                m_Option27 = Value
            End Set
        End Property

        ''' <summary>
        ''' The 2 in this label is a half-width digit, while Option37 uses a full-width one. Each
        ''' FillOptions copy must match its own Description character for character.
        ''' </summary>
        <Description("次回、2WEEKディスポへ変更")> _
        Public Property Option28() As Boolean
            Get
                Return m_Option28
            End Get
            Set(ByVal Value As Boolean)
                m_Option28 = Value
            End Set
        End Property

        <Description("次回、コンベンショナルソフトコンタクトレンズへ変更")> _
        Public Property Option29() As Boolean
            Get
                Return m_Option29
            End Get
            Set(ByVal Value As Boolean)
                m_Option29 = Value
            End Set
        End Property

        ''' <summary>
        ''' Option30 is the last label with the next-visit prefix. Options 31 to 40 have no such
        ''' prefix.
        ''' </summary>
        <Description("次回、ムンテラ")> _
        Public Property Option30() As Boolean
            Get
                Return m_Option30
            End Get
            Set(ByVal Value As Boolean)
                m_Option30 = Value
            End Set
        End Property

        ''' <summary>
        ''' This label is also the end of Option33's label, so Option31's text is contained in
        ''' Option33's. Only an exact comparison tells the two apart.
        ''' </summary>
        <Description("このまま経過観察")> _
        Public Property Option31() As Boolean
            Get
                Return m_Option31
            End Get
            Set(ByVal Value As Boolean)
                m_Option31 = Value
            End Set
        End Property

        <Description("投薬で経過観察")> _
        Public Property Option32() As Boolean
            Get
                Return m_Option32
            End Get
            Set(ByVal Value As Boolean)
                m_Option32 = Value
            End Set
        End Property

        <Description("症状ないためこのまま経過観察")> _
        Public Property Option33() As Boolean
            Get
                Return m_Option33
            End Get
            Set(ByVal Value As Boolean)
                m_Option33 = Value
            End Set
        End Property

        <Description("視野検査を他医へ紹介する")> _
        Public Property Option34() As Boolean
            Get
                Return m_Option34
            End Get
            Set(ByVal Value As Boolean)
                m_Option34 = Value
            End Set
        End Property

        ''' <summary>
        ''' 他医へ紹介する is the tail of Option34's label in the same way, so Option34 and Option35 are
        ''' distinct only as whole strings.
        ''' </summary>
        <Description("他医へ紹介する")> _
        Public Property Option35() As Boolean
            Get
                Return m_Option35
            End Get
            Set(ByVal Value As Boolean)
                m_Option35 = Value
            End Set
        End Property

        <Description("症状悪くなるようなら再診")> _
        Public Property Option36() As Boolean
            Get
                Return m_Option36
            End Get
            Set(ByVal Value As Boolean)
                m_Option36 = Value
            End Set
        End Property

        ''' <summary>
        ''' The １ here is a full-width digit. A half-width 1 in the FillOptions copy would look
        ''' alike on screen but make a different string.
        ''' </summary>
        <Description("１週間ほどして見えづらくなるようなら再診")> _
        Public Property Option37() As Boolean
            Get
                Return m_Option37
            End Get
            Set(ByVal Value As Boolean)
                m_Option37 = Value
            End Set
        End Property

        <Description("ワンデーディスポCLモニター")> _
        Public Property Option38() As Boolean
            Get
                Return m_Option38
            End Get
            Set(ByVal Value As Boolean)
                m_Option38 = Value
            End Set
        End Property

        <Description("2WEEKディスポモニター")> _
        Public Property Option39() As Boolean
            Get
                Return m_Option39
            End Get
            Set(ByVal Value As Boolean)
                m_Option39 = Value
            End Set
        End Property

        ''' <summary>
        ''' Option40's label is the tail of Option38's. That makes three such pairs, along with 31
        ''' and 33 and 34 and 35, plus the prefix pair 13 and 14.
        ''' </summary>
        <Description("ディスポCLモニター")> _
        Public Property Option40() As Boolean
            Get
                Return m_Option40
            End Get
            Set(ByVal Value As Boolean)
                m_Option40 = Value
            End Set
        End Property

#End Region

#Region " Constructor "

        ''' <summary>
        ''' Only forwards to ItemBase. Its constructor sets the ids and creates Options before
        ''' calling FillOptions, so FillOptions can use TemplateId, GroupId and Id.
        ''' </summary>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            ' Arguments pass through unchanged and in the same order. FillOptions reads only the
            ' ids, never the flag fields, so it does not depend on anything this class would set
            ' after the base call returns.
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

#End Region

#Region " Methods "

        ''' <summary>
        ''' オプション一覧作成
        ''' </summary>
        ''' <remarks></remarks>
        Public Overrides Sub FillOptions()
            ' Option ids run 1 to 40, and the name "OptionN" uses the same N as the id. Each label
            ' must equal the Description attribute of that property. Every call appends forty more
            ' entries, because Options is not cleared first.
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "★コンタクトレンズ作成不可★"))
            ' Here N is 2: the fourth argument is 2 and the name is Option2. Both are plain
            ' literals, so a mismatch between them would not be caught when compiling.
            Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "次回、眼圧測定"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "次回、右散瞳して視力検査"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "次回、左散瞳して視力検査"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "次回、散瞳して視力検査"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 6, "Option6", "次回、トボグラファー検査"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 7, "Option7", "次回、右散瞳して眼底検査"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 8, "Option8", "次回、左散瞳して眼底検査"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 9, "Option9", "次回、両眼散瞳して眼底検査"))
            ' Every entry repeats TemplateId, GroupId and Id. All forty Options therefore carry
            ' the same three ids as this item and differ only in number, name and label.
            Options.Add(New [Option](TemplateId, GroupId, Id, 10, "Option10", "次回、眼底カメラ"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 11, "Option11", "次回、オートレフ・ケラ"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 12, "Option12", "次回、オーバーレフ"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 13, "Option13", "次回、色覚検査パネルD15"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 14, "Option14", "次回、色覚検査"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 15, "Option15", "次回、メガネ処方"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 16, "Option16", "次回、コンタクトレンズ処方"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 17, "Option17", "次回、裸眼視力検査"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 18, "Option18", "次回、矯正視力検査"))
            ' The label literal must equal Option19's Description exactly, parentheses and space
            ' included. ToString reads the attribute while Options holds this copy, so a drift
            ' makes the two disagree.
            Options.Add(New [Option](TemplateId, GroupId, Id, 19, "Option19", "次回、涙液分泌機能検査(BUT ゾーンクイック)"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 20, "Option20", "次回、生体染色再検査"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 21, "Option21", "次回、眼位"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 22, "Option22", "次回、コンタクトレンズのレンズチェック"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 23, "Option23", "次回、コンタクトレンズのパワーチェック"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 24, "Option24", "次回、コンタクトレンズのフィッティングチェック"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 25, "Option25", "次回、コンタクトレンズメーカー変更"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 26, "Option26", "次回、ハードレンズへ変更"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 27, "Option27", "次回、ワンデーディスポへ変更"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 28, "Option28", "次回、2WEEKディスポへ変更"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 29, "Option29", "次回、コンベンショナルソフトコンタクトレンズへ変更"))
            ' Entry 30 is the last next-visit label. Entries 31 to 40 keep the same id and name
            ' pattern even though the label wording changes.
            Options.Add(New [Option](TemplateId, GroupId, Id, 30, "Option30", "次回、ムンテラ"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 31, "Option31", "このまま経過観察"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 32, "Option32", "投薬で経過観察"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 33, "Option33", "症状ないためこのまま経過観察"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 34, "Option34", "視野検査を他医へ紹介する"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 35, "Option35", "他医へ紹介する"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 36, "Option36", "症状悪くなるようなら再診"))
            ' This literal must contain the same full-width １ as Option37's Description. A
            ' half-width 1 would produce a different string from the attribute.
            Options.Add(New [Option](TemplateId, GroupId, Id, 37, "Option37", "１週間ほどして見えづらくなるようなら再診"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 38, "Option38", "ワンデーディスポCLモニター"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 39, "Option39", "2WEEKディスポモニター"))
            ' After this line Options holds forty more entries than before the call, in id order 1
            ' to 40. A second call would leave each id from 1 to 40 present twice.
            Options.Add(New [Option](TemplateId, GroupId, Id, 40, "Option40", "ディスポCLモニター"))
        End Sub

        ''' <summary>
        ''' Fixed at -1, as in ItemBase; an item has no key of its own.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Every instance returns the same value, so PrimaryID cannot tell two items apart.
                ' TemplateId, GroupId and Id are the values that can differ.
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' フラットな文字列を返す
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function ToString() As String
            ' The builder starts empty and receives one BoolToFlat call per flag in number order,
            ' 1 to 40. The order of these calls is the order of the pieces in the text.
            Dim builder As New System.Text.StringBuilder()
            ' The quoted name must be kept equal to the property it names; renaming a property
            ' means changing this string as well.
            Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), builder)
            ' The property name reaches GetPropertyDescription as a string. The compiler does not
            ' check it, so a misspelled name still compiles.
            Model.BoolToFlat(Option2, Common.Utility.GetPropertyDescription(Me, "Option2"), builder)
            ' Each call passes the flag's current value, so the text reflects the state at the
            ' moment ToString runs. A later change to a flag appears only on the next call.
            Model.BoolToFlat(Option3, Common.Utility.GetPropertyDescription(Me, "Option3"), builder)
            Model.BoolToFlat(Option4, Common.Utility.GetPropertyDescription(Me, "Option4"), builder)
            Model.BoolToFlat(Option5, Common.Utility.GetPropertyDescription(Me, "Option5"), builder)
            Model.BoolToFlat(Option6, Common.Utility.GetPropertyDescription(Me, "Option6"), builder)
            Model.BoolToFlat(Option7, Common.Utility.GetPropertyDescription(Me, "Option7"), builder)
            Model.BoolToFlat(Option8, Common.Utility.GetPropertyDescription(Me, "Option8"), builder)
            Model.BoolToFlat(Option9, Common.Utility.GetPropertyDescription(Me, "Option9"), builder)
            Model.BoolToFlat(Option10, Common.Utility.GetPropertyDescription(Me, "Option10"), builder)
            Model.BoolToFlat(Option11, Common.Utility.GetPropertyDescription(Me, "Option11"), builder)
            Model.BoolToFlat(Option12, Common.Utility.GetPropertyDescription(Me, "Option12"), builder)
            Model.BoolToFlat(Option13, Common.Utility.GetPropertyDescription(Me, "Option13"), builder)
            Model.BoolToFlat(Option14, Common.Utility.GetPropertyDescription(Me, "Option14"), builder)
            Model.BoolToFlat(Option15, Common.Utility.GetPropertyDescription(Me, "Option15"), builder)
            Model.BoolToFlat(Option16, Common.Utility.GetPropertyDescription(Me, "Option16"), builder)
            Model.BoolToFlat(Option17, Common.Utility.GetPropertyDescription(Me, "Option17"), builder)
            Model.BoolToFlat(Option18, Common.Utility.GetPropertyDescription(Me, "Option18"), builder)
            ' Option19's description reaches BoolToFlat from the attribute, not from the
            ' FillOptions literal. Only the attribute affects this output.
            Model.BoolToFlat(Option19, Common.Utility.GetPropertyDescription(Me, "Option19"), builder)
            Model.BoolToFlat(Option20, Common.Utility.GetPropertyDescription(Me, "Option20"), builder)
            Model.BoolToFlat(Option21, Common.Utility.GetPropertyDescription(Me, "Option21"), builder)
            Model.BoolToFlat(Option22, Common.Utility.GetPropertyDescription(Me, "Option22"), builder)
            Model.BoolToFlat(Option23, Common.Utility.GetPropertyDescription(Me, "Option23"), builder)
            Model.BoolToFlat(Option24, Common.Utility.GetPropertyDescription(Me, "Option24"), builder)
            Model.BoolToFlat(Option25, Common.Utility.GetPropertyDescription(Me, "Option25"), builder)
            Model.BoolToFlat(Option26, Common.Utility.GetPropertyDescription(Me, "Option26"), builder)
            Model.BoolToFlat(Option27, Common.Utility.GetPropertyDescription(Me, "Option27"), builder)
            Model.BoolToFlat(Option28, Common.Utility.GetPropertyDescription(Me, "Option28"), builder)
            Model.BoolToFlat(Option29, Common.Utility.GetPropertyDescription(Me, "Option29"), builder)
            ' The label style changes between entries 30 and 31, but ToString treats all forty
            ' flags the same way. Nothing here adds grouping or a separator beyond what BoolToFlat
            ' writes.
            Model.BoolToFlat(Option30, Common.Utility.GetPropertyDescription(Me, "Option30"), builder)
            Model.BoolToFlat(Option31, Common.Utility.GetPropertyDescription(Me, "Option31"), builder)
            Model.BoolToFlat(Option32, Common.Utility.GetPropertyDescription(Me, "Option32"), builder)
            Model.BoolToFlat(Option33, Common.Utility.GetPropertyDescription(Me, "Option33"), builder)
            Model.BoolToFlat(Option34, Common.Utility.GetPropertyDescription(Me, "Option34"), builder)
            Model.BoolToFlat(Option35, Common.Utility.GetPropertyDescription(Me, "Option35"), builder)
            Model.BoolToFlat(Option36, Common.Utility.GetPropertyDescription(Me, "Option36"), builder)
            Model.BoolToFlat(Option37, Common.Utility.GetPropertyDescription(Me, "Option37"), builder)
            Model.BoolToFlat(Option38, Common.Utility.GetPropertyDescription(Me, "Option38"), builder)
            Model.BoolToFlat(Option39, Common.Utility.GetPropertyDescription(Me, "Option39"), builder)
            ' Option40 is handled last, so any piece BoolToFlat writes for it comes at the end of
            ' the text.
            Model.BoolToFlat(Option40, Common.Utility.GetPropertyDescription(Me, "Option40"), builder)
            ' The result depends only on the forty flags and their Description attributes. The
            ' ids, name and Options list play no part, so two items with equal flags give equal
            ' text.
            Return builder.ToString
        End Function

#End Region

    End Class

#End Region

End Namespace
