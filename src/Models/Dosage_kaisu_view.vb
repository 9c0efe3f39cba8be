' Carries one row of an integer medical code, a name and a Kaisu value, and each property only
' passes its own private field through.
Namespace Models
''' <summary>
''' Dosage_kaisu_viewモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Dosage_kaisu_view
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal medical_code As Integer, ByVal name As String, ByVal kaisu As Integer)
    End Sub

#End Region

#Region " プロパティ定義 "

    Private m_Medical_code As Integer
    ''' <summary>
    ''' Medical_code is tagged as key, identity and non-nullable for data-bound designers, yet
    ''' PrimaryID below does not read it.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Medical_code() As Integer
        Get
            Return m_Medical_code
        End Get
        Set(ByVal Value As Integer)
            m_Medical_code = Value
        End Set
    End Property

    Private m_Name As String
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property

    Private m_Kaisu As Integer
    Public Property Kaisu() As Integer
        Get
            Return m_Kaisu
        End Get
        Set(ByVal Value As Integer)
            m_Kaisu = Value
        End Set
    End Property


#End Region

#Region " メソッド定義 "

    ''' <summary>
    ''' Always returns 0, whatever Medical_code holds, so any logic keyed on PrimaryID sees every
    ''' instance of this row as the same id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return 0
        End Get
    End Property

#End Region

End Class
End Namespace
