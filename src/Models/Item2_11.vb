' Holds five Boolean flags and one free-text field for a single item, and each property is
' labelled through its Description attribute. FillOptions adds six Option entries numbered 1 to 6
' in property order: the five flags first, then the text field, each reusing its property's label.
' ToString follows the same order. It passes each flag and its looked-up description to
' Model.BoolToFlat, then the text to Model.TextToFlat, all appending to one StringBuilder whose
' content is returned.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models

<Serializable()>
Public Class Item2_11
	Inherits ItemBase

#Region "Local Variables"
	Private m_Option1 As Boolean
	Private m_Option2 As Boolean
	Private m_Option3 As Boolean
	Private m_Option4 As Boolean
	Private m_Option5 As Boolean
	''' <summary>
	''' This is the only non-Boolean field. As a String it is Nothing until assigned, and ToString
	''' hands it to TextToFlat rather than BoolToFlat.
	''' </summary>
	Private m_Option6 As String
#End Region

	Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer,
		ByVal name As String, ByVal description As String)
		MyBase.New(templateId, groupId, id, name, description)
	End Sub

#Region "Custom Properties"
	<Description("初めて")>
	Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property
    <Description("再作")>
	Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property
    <Description("作りかえ")>
	Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property
    <Description("紛失")>
	Public Property Option4() As Boolean
        Get
            Return m_Option4
        End Get
        Set(ByVal value As Boolean)
            m_Option4 = value
        End Set
    End Property
	<Description("破損")>
	Public Property Option5() As Boolean
		Get
			Return m_Option5
		End Get
		Set(ByVal value As Boolean)
			m_Option5 = value
		End Set
	End Property
	<Description("コメント")>
	Public Property Option6() As String
		Get
			Return m_Option6
		End Get
		Set(ByVal value As String)
			m_Option6 = value
		End Set
	End Property
#End Region

#Region "Implements"
	''' <summary>
	''' Sequence numbers run from 1 to 6 and match the digit in each property name. The labels
	''' repeat the Description literals, so edit both places together.
	''' </summary>
	Public Overrides Sub FillOptions()
		Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "初めて"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "再作"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "作りかえ"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "紛失"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "破損"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 6, "Option6", "コメント"))
	End Sub

	''' <summary>
	''' Constant -1, independent of the option values.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return -1
		End Get
	End Property

	''' <summary>
	''' The order of these calls fixes the order of the output. The flags' descriptions are resolved
	''' from property-name literals that the compiler does not verify.
	''' </summary>
	Public Overrides Function ToString() As String
		Dim Sb As New System.Text.StringBuilder
		Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), Sb)
		Model.BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), Sb)
		Model.BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), Sb)
		Model.BoolToFlat(Option4, Utility.GetPropertyDescription(Me, "Option4"), Sb)
		Model.BoolToFlat(Option5, Utility.GetPropertyDescription(Me, "Option5"), Sb)
		' The text field is written last. Empty strings fill the two trailing arguments in place
		' of a looked-up label.
		Model.TextToFlat(Option6, True, Sb, "", "")
		Return Sb.ToString()
	End Function
#End Region

End Class
End Namespace
