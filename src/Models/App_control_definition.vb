' Carries only the category, app and detail kind values, with no id or audit fields, as a
' serializable model whose properties store whatever they are given.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
<Serializable(), _
DataObject()> _
Public Class App_control_definition
    Inherits Common.Model

#Region " Property Declarations "
    ''' <summary>
    ''' All three fields start at their enum's zero value until their setters run.
    ''' </summary>
    Private m_App_category_kbn As AppCategoryKbn
    Private m_App_kbn As AppKbn
    Private m_App_detailes_kbn As AppDetailesKbn

#End Region

#Region " Constructors & Destructors "
    Public Sub New()

    End Sub

    Public Sub New(ByVal app_category_kbn As AppCategoryKbn, ByVal app_kbn As AppKbn, ByVal App_detailes_kbn As AppDetailesKbn)

    End Sub

#End Region


#Region " Property Definitions "

    Public Property App_category_kbn() As AppCategoryKbn
        Get
            Return m_App_category_kbn
        End Get
        Set(ByVal Value As AppCategoryKbn)
            m_App_category_kbn = Value
        End Set
    End Property

    Public Property App_kbn() As AppKbn
        Get
            Return m_App_kbn
        End Get
        Set(ByVal Value As AppKbn)
            m_App_kbn = Value
        End Set
    End Property

    Public Property App_detailes_kbn() As AppDetailesKbn
        Get
            Return m_App_detailes_kbn
        End Get
        Set(ByVal Value As AppDetailesKbn)
            m_App_detailes_kbn = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Always returns -1 because the type has no id field, so every instance reports the same key
    ''' to the Common.Model base.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = -1
        End Get
    End Property

End Class
End Namespace
