' Defines the values of the automatic time display setting, each carrying a Description attribute
' with its display text.
Imports System.ComponentModel

Namespace Common
    ''' <summary>
    ''' 時刻自動表示区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum AutoTimeKbn As Integer
        <Description("")>
        [Nothing] = 0
        <Description("自動表示する")>
        AutoTimeKbn_1 = 1
        <Description("自動表示しない")>
        AutoTimeKbn_2 = 2
    End Enum
End Namespace
