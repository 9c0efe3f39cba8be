' Carries an inspection string paired with its Seq string as two unvalidated properties on a
' Common.Model subclass that has no key field. Reading PrimaryID throws a System.Exception on
' every call, so base-class or caller logic that needs a primary ID cannot use this type.
Option Strict On
Option Explicit On

Imports FENDAZA.Common
Imports System.ComponentModel
Namespace Models
''' <summary>
''' Inspection_data_seq_view の概要の説明です。
''' </summary>
<System.Serializable()>
<System.ComponentModel.DataObject()>
Public Class Inspection_data_seq_view
    Inherits Common.Model
#Region "Fields"
    Private m_Inspection As String
    Private m_Seq As String
#End Region

#Region "Property"
    Public Property Inspection() As String
        Get
            Return Me.m_Inspection
        End Get
        Set(ByVal value As String)
            Me.m_Inspection = value
        End Set
    End Property

    Public Property Seq() As String
        Get
            Return Me.m_Seq
        End Get
        Set(ByVal value As String)
            Me.m_Seq = value
        End Set
    End Property
#End Region

#Region "Public Method"

    ''' <summary>
    ''' Inspection_data_seq_view クラスのインスタンスを初期化します。
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Inspection_data_seq_view クラスのインスタンスを初期化します。
    ''' </summary>
    Public Sub New(ByVal inspection As String, ByVal seq As String)

        MyBase.New()

    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Thrown on every read; the type declares no Integer field that could serve as the
            ' identity.
            Throw New System.Exception("このクラスでは、このメソッドは無効です。")
        End Get
    End Property
#End Region

End Class
End Namespace
