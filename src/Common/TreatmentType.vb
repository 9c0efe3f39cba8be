' Treatment modes, each labelled in Japanese by a Description attribute.
Imports System.ComponentModel
Namespace Common
Public Enum TreatmentType
    <Description("来院")>
    TypeNormal = 1
    <Description("遠隔")>
    TypeVideo = 2
    <Description("来院・遠隔")>
    TypeNormalVideo = 3
End Enum
End Namespace
