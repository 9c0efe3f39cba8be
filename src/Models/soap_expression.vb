' Represents one stored expression entry. It holds its id, a category typed by the
' FENDAZA.Common.Enums.SoapExpression enum and kept in Soap_kbn, the expression text, a Seq value,
' and the Base_id, audit and Data_state columns. As a Serializable FENDAZA.Common.Model carrying
' DataObject metadata, it can be bound by data-source controls, and its properties only move
' values in and out of private fields. PrimaryID gives Expression_id to the base class.
Namespace Models

''' <summary>
''' Soap_expressionクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Soap_expression
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Expression_id
    ''' </summary>
    Private m_Expression_id As Int32
    ''' <summary>
    ''' Soap_kbn
    ''' </summary>
    Private m_Soap_kbn As FENDAZA.Common.Enums.SoapExpression
    ''' <summary>
    ''' Expression
    ''' </summary>
    Private m_Expression As String
    ''' <summary>
    ''' Seq
    ''' </summary>
    Private m_Seq As Int32
    ''' <summary>
    ''' Base_id
    ''' </summary>
    Private m_Base_id As Int32
    ''' <summary>
    ''' Create_date
    ''' </summary>
    Private m_Create_date As DateTime
    ''' <summary>
    ''' Create_user_id
    ''' </summary>
    Private m_Create_user_id As Int32
    ''' <summary>
    ''' Update_date
    ''' </summary>
    Private m_Update_date As DateTime
    ''' <summary>
    ''' Update_user_id
    ''' </summary>
    Private m_Update_user_id As Int32
    ''' <summary>
    ''' Data_state
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region " プロパティ定義 "
    ''' <summary>
    ''' Expression_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Expression_id As Int32
        Get
            ' DataObjectField(True, True, False) flags this property as key, identity and
            ' non-nullable for data-binding tools.
            Return m_Expression_id
        End Get
        Set(ByVal Value As Int32)
            m_Expression_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Soap_kbn プロパティ
    ''' </summary>
    Public Property Soap_kbn As FENDAZA.Common.Enums.SoapExpression
        Get
            ' Typed by the SoapExpression enum, so only that type is accepted without a
            ' conversion. An integer converted with CType to a value outside the named members is
            ' still stored as is.
            Return m_Soap_kbn
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.SoapExpression)
            m_Soap_kbn = Value
        End Set
    End Property
    ''' <summary>
    ''' Expression プロパティ
    ''' </summary>
    Public Property Expression As String
        Get
            ' The text is neither parsed nor evaluated here, and it is Nothing until assigned.
            Return m_Expression
        End Get
        Set(ByVal Value As String)
            m_Expression = Value
        End Set
    End Property
    ''' <summary>
    ''' Seq プロパティ
    ''' </summary>
    Public Property Seq As Int32
        Get
            ' Seq is only stored; this class neither orders by it nor keeps it unique within one
            ' Soap_kbn.
            Return m_Seq
        End Get
        Set(ByVal Value As Int32)
            m_Seq = Value
        End Set
    End Property
    ''' <summary>
    ''' Base_id プロパティ
    ''' </summary>
    Public Property Base_id As Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Int32)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_date プロパティ
    ''' </summary>
    Public Property Create_date As DateTime
        Get
            ' Unset dates read as DateTime.MinValue, because DateTime cannot be Nothing.
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_user_id プロパティ
    ''' </summary>
    Public Property Create_user_id As Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Create_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_date プロパティ
    ''' </summary>
    Public Property Update_date As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_user_id プロパティ
    ''' </summary>
    Public Property Update_user_id As Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Data_state プロパティ
    ''' </summary>
    Public Property Data_state As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property
    ''' <summary>
    ''' プライマリーキーインデックス値
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Returns Expression_id as is: 0 for an object built empty and not yet given an id.
            Return m_Expression_id
        End Get
    End Property
#End Region

#Region "コンストラク処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes the ten column values in declaration order and assigns each through its property
    ''' setter, so setter logic added later also applies here.
    ''' </summary>
    Public Sub New(ByVal expression_id As Int32, ByVal soap_kbn As FENDAZA.Common.Enums.SoapExpression, ByVal expression As String, ByVal seq As Int32, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Expression_id = expression_id
        Me.Soap_kbn = soap_kbn
        Me.Expression = expression
        Me.Seq = seq
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' Data_state is set last; nothing in the constructor derives it from the other arguments.
        Me.Data_state = data_state
    End Sub

#End Region

End Class
End Namespace
