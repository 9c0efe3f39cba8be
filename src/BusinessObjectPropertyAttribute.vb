' Attribute that tags a class or property with a sequence number, a display name and a visibility
' category. All three are stored exactly as given and can be read or replaced through matching
' properties.
Imports System.ComponentModel
''' <summary>
''' AllowMultiple False allows at most one such attribute per class or property.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Class, AllowMultiple:=False)> _
    Public Class BusinessObjectPropertyAttribute
    Inherits System.Attribute
    Private m_UserFriendlyName As String = String.Empty
    Private m_PropertySequence As Integer
    Private m_Visible As VisibleEnum
    ''' <summary>
    ''' Values are stored without validation, so duplicate or negative sequences are kept as given.
    ''' The settable properties can also be set as named arguments where the attribute is applied.
    ''' </summary>
    Public Sub New(ByVal seq As Integer, ByVal name As String, ByVal isVisible As VisibleEnum)
        Me.m_PropertySequence = seq
        Me.m_UserFriendlyName = name
        Me.m_Visible = isVisible
    End Sub
    Public Property UserFriendlyName() As String
        Get
            Return m_UserFriendlyName
        End Get
        Set(ByVal Value As String)
            m_UserFriendlyName = Value
        End Set
    End Property
    Public Property PropertySequence() As Integer
        Get
            Return m_PropertySequence
        End Get
        Set(ByVal Value As Integer)
            m_PropertySequence = Value
        End Set
    End Property
    Public Property Visible() As VisibleEnum
        Get
            Return m_Visible
        End Get
        Set(ByVal Value As VisibleEnum)
            m_Visible = Value
        End Set
    End Property
    Public Enum VisibleEnum
        <Description("")> Hidden
        <Description("")> Show
        <Description("")> PatientBasic
        <Description("")> PatientDetail
    End Enum
    ''' <summary>
    ''' Sequence value for an attribute that stands for the whole object rather than one property.
    ''' </summary>
    Public Enum OrderNumber
        All
    End Enum
End Class
