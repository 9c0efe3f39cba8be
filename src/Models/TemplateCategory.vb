' Template categories numbered 1 to 12, each labelled in Japanese by a Description attribute.
Imports System.ComponentModel
Namespace Models
Public Enum TemplateCategory
    ''' <summary>
    ''' Zero is the enum's default, so an unset category reads as None, which has no label.
    ''' </summary>
    None = 0
    <Description("受診目的")>
    Template1 = 1
    <Description("主訴（一般）")>
    Template2 = 2
    <Description("自覚検査値")>
    Template3 = 3
    <Description("コンタクトレンズ")>
    Template4 = 4
    <Description("眼鏡")>
    Template5 = 5
    <Description("レフ・ケラト・眼圧")>
    Template6 = 6
    <Description("診察所見②")>
    Template7 = 7
    <Description("検査所見")>
    Template8 = 8
    <Description("アセスメント")>
    Template9 = 9
    <Description("美容")>
    Template10 = 10
    <Description("主訴（コンタクト）")>
    Template11 = 11
    ''' <summary>
    ''' Values do not follow label order, since this label is marked ① while Template7's is marked
    ''' ②.
    ''' </summary>
    <Description("診察所見①")>
    Template12 = 12
End Enum
End Namespace
