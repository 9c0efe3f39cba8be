' Carries one row of drug data: a drug code, drug name, Sex_distinction and Kwd_prm_code, all held
' as strings. Unlike the other models, it has no base, audit or Data_state fields and no key flag,
' and PrimaryID returns the constant 0, so instances can't be told apart through the base class.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

<Serializable()> <DataObject()> _
Public Class Sex_kinki_view

Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' All four values are strings, so codes keep leading zeros and may be Nothing on a new
    ''' instance.
    ''' </summary>
    Private m_Drug_code As String
    Private m_Drug_name As String
    Private m_Sex_distinction As String
    Private m_Kwd_prm_code As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal drug_code As String, _
                   ByVal drug_name As String, _
                   ByVal sex_distinction As String, _
                   ByVal kwd_prm_code As String)


    End Sub

    ''' <summary>
    ''' Has no DataObjectField flag, so binding tools see no primary key on this class; Public by VB
    ''' default.
    ''' </summary>
    Property Drug_code() As String
        Get
            Return m_Drug_code
        End Get
        Set(ByVal Value As String)
            m_Drug_code = Value
        End Set
    End Property

    Public Property Drug_name() As String
        Get
            Return m_Drug_name
        End Get
        Set(ByVal Value As String)
            m_Drug_name = Value
        End Set
    End Property

    Public Property Sex_distinction() As String
        Get
            Return m_Sex_distinction
        End Get
        Set(ByVal Value As String)
            m_Sex_distinction = Value
        End Set
    End Property

    Public Property Kwd_prm_code() As String
        Get
            Return m_Kwd_prm_code
        End Get
        Set(ByVal Value As String)
            m_Kwd_prm_code = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 for every instance; code needing a key must compare Drug_code or the other fields
    ''' instead.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return 0
        End Get
    End Property

End Class
End Namespace
