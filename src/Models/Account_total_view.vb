' Holds one row of account totals for a pay date and an accounting unit: a date, a string
' identifier and four decimal amounts. Each value sits in its own private field and is exposed
' through a plain get/set property. It plugs into the shared model base class and reports no
' integer primary key.
Namespace Models
''' <summary>
''' Serializable lets the private fields travel with the object under .NET serialization, and
''' DataObject marks the class for designer data-source tools.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Account_total_view
    Inherits FENDAZA.Common.Model

#Region " Field Names "

    ''' <summary>
    ''' Until set, the date holds Date's default (MinValue), the decimals hold 0 and the identifier
    ''' holds Nothing.
    ''' </summary>
    Private m_Pay_date As Date
    Private m_Accounting_unit_id As String
    Private m_Amount_total_at_true As Decimal
    Private m_Amount_total_true As Decimal
    Private m_Reservation_price_at_true As Decimal
    Private m_Reservation_price_true As Decimal

#End Region

#Region " Constructor / Distractor "

    ''' <summary>
    ''' Leaves every field at its default, so callers fill in the properties afterwards.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal pay_date As Date, ByVal accounting_unit_id As String, ByVal amount_total_at_true As Decimal, ByVal amount_total_true As Decimal, ByVal reservation_price_at_true As Decimal, ByVal reservation_price_true As Decimal)

    End Sub

#End Region

#Region " Public Properties "

#Region " Be stored in database "

    Public Property Pay_date() As Date
        Get
            Return m_Pay_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Pay_date = Value
        End Set
    End Property

    Public Property Accounting_unit_id() As String
        Get
            Return m_Accounting_unit_id
        End Get
        Set(ByVal Value As String)
            Me.m_Accounting_unit_id = Value
        End Set
    End Property

    Public Property Amount_total_at_true() As Decimal
        Get
            Return m_Amount_total_at_true
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_total_at_true = Value
        End Set
    End Property

    Public Property Amount_total_true() As Decimal
        Get
            Return m_Amount_total_true
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Amount_total_true = Value
        End Set
    End Property

    Public Property Reservation_price_at_true() As Decimal
        Get
            Return m_Reservation_price_at_true
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Reservation_price_at_true = Value
        End Set
    End Property

    Public Property Reservation_price_true() As Decimal
        Get
            Return m_Reservation_price_true
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Reservation_price_true = Value
        End Set
    End Property


#End Region

#End Region

#Region " Public Overridable Functions "

    ''' <summary>
    ''' プライマリキー
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get

            ' A constant -1 is returned whatever the field values, so no instance is identified by
            ' this key.
            Return -1
        End Get
    End Property

#End Region

End Class
End Namespace
