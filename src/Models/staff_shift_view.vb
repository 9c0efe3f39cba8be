' Carries one row of a Data_id, a date string and a Shift_id as a Serializable
' FENDAZA.Common.Model, with no key attribute, audit columns or Data_state; each property is a
' plain field wrapper.
Namespace Models

''' <summary>
''' Staff_shift_viewクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Staff_shift_view
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Data_id
    ''' </summary>
    Private m_Data_id As Int32
    ''' <summary>
    ''' Date
    ''' </summary>
    Private m_Date As String
    ''' <summary>
    ''' Shift_id
    ''' </summary>
    Private m_Shift_id As Int32

#End Region

#Region " プロパティ定義 "
    ''' <summary>
    ''' Data_id プロパティ
    ''' </summary>
    Public Property Data_id As Int32
        Get
            Return m_Data_id
        End Get
        Set(ByVal Value As Int32)
            m_Data_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Date プロパティ
    ''' </summary>
    Public Property [Date] As String
        Get
            ' The property name is bracketed because Date is a reserved word in Visual Basic. The
            ' value is a String, so its format is set by whoever fills it.
            Return m_Date
        End Get
        Set(ByVal Value As String)
            m_Date = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id プロパティ
    ''' </summary>
    Public Property Shift_id As Int32
        Get
            Return m_Shift_id
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id = Value
        End Set
    End Property
    ''' <summary>
    ''' プライマリーキーインデックス値
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Constant -1 for every instance; PrimaryID carries no row identity for this class.
            Return -1
        End Get
    End Property
#End Region

#Region "コンストラク処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal data_id As Int32, ByVal [date] As String, ByVal shift_id As Int32)
        Me.Data_id = data_id
        ' After Me. the keyword can be used as a member name without brackets, so this assigns the
        ' [Date] property.
        Me.Date = [date]
        Me.Shift_id = shift_id
    End Sub

#End Region

End Class
End Namespace
