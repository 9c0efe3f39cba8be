Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Settings for one document type.
''' </summary>
<Serializable(), ComponentModel.DataObject()> _
Public Class Documentmst_v6
    Inherits Model

    ''' <summary>
    ''' Backing field read by both Document_type and PrimaryID, so assigning Document_type also
    ''' changes the value PrimaryID returns.
    ''' </summary>
    Private m_Document_type As Integer
    ''' <summary>
    ''' Document_type is marked as primary key and identity, and PrimaryID returns it. The type
    ''' number is therefore also the record's key.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Document_type() As Integer
        Get
            Return m_Document_type
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is accepted here, including zero and negative values, with no check. The
            ' attribute above also marks the field as not nullable, which fits a value type that
            ' can never hold Nothing.
            m_Document_type = value
        End Set
    End Property

    ''' <summary>
    ''' Holds 0 until assigned. Nothing in this class keeps sequence values unique or ordered across
    ''' records.
    ''' </summary>
    Private m_Document_seq As Integer
    Public Property Document_seq() As Integer
        Get
            Return m_Document_seq
        End Get
        Set(ByVal value As Integer)
            m_Document_seq = value
        End Set
    End Property

    Private m_Document_name As String
    ''' <summary>
    ''' Stays Nothing until assigned; the setter keeps empty strings and whitespace as they are,
    ''' without trimming.
    ''' </summary>
    Public Property Document_name() As String
        Get
            Return m_Document_name
        End Get
        Set(ByVal value As String)
            m_Document_name = value
        End Set
    End Property

    ''' <summary>
    ''' Insurance_flg, Dentistry_kbn and Remark_only_flg are Strings, not Boolean. Compare them as
    ''' text. A new record holds Nothing here, not False.
    ''' </summary>
    Private m_Insurance_flg As String
    Public Property Insurance_flg() As String
        Get
            Return m_Insurance_flg
        End Get
        Set(ByVal value As String)
            ' Stored exactly as given, with no normalisation of case or whitespace, so comparisons
            ' elsewhere see the raw text.
            m_Insurance_flg = value
        End Set
    End Property

    Private m_Dentistry_kbn As String
    Public Property Dentistry_kbn() As String
        Get
            Return m_Dentistry_kbn
        End Get
        Set(ByVal value As String)
            m_Dentistry_kbn = value
        End Set
    End Property

    Private m_Remark_only_flg As String
    Public Property Remark_only_flg() As String
        Get
            Return m_Remark_only_flg
        End Get
        Set(ByVal value As String)
            m_Remark_only_flg = value
        End Set
    End Property

    Private m_Karte_kbn As String
    Public Property Karte_kbn() As String
        Get
            Return m_Karte_kbn
        End Get
        Set(ByVal value As String)
            ' Stored unchanged; like the flag fields above, a new record holds Nothing here.
            m_Karte_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' The colour is kept as text. This class does no conversion or validation of it.
    ''' </summary>
    Private m_Karte_color As String
    Public Property Karte_color() As String
        Get
            Return m_Karte_color
        End Get
        Set(ByVal value As String)
            m_Karte_color = value
        End Set
    End Property

    Private m_Type_name As String
    Public Property Type_name() As String
        Get
            Return m_Type_name
        End Get
        Set(ByVal value As String)
            ' Plain text with no link to Karte_type in this class; setting one does not update the
            ' other.
            m_Type_name = value
        End Set
    End Property

    ''' <summary>
    ''' Karte_type is an Integer while Karte_kbn is a String. They are independent fields.
    ''' </summary>
    Private m_Karte_type As Integer
    Public Property Karte_type() As Integer
        Get
            Return m_Karte_type
        End Get
        Set(ByVal value As Integer)
            m_Karte_type = value
        End Set
    End Property

    ''' <summary>
    ''' Holds 0 until assigned, so a zero can mean either unset or a real base numbered 0.
    ''' </summary>
    Private m_Base_id As Integer
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

    ''' <summary>
    ''' Create_date is a DateTime, a value type, so an unset date reads as DateTime.MinValue rather
    ''' than Nothing. Callers checking for a missing date must test against that value.
    ''' </summary>
    Private m_Create_date As DateTime
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As DateTime)
            m_Create_date = value
        End Set
    End Property

    ''' <summary>
    ''' Both user id fields default to 0 and are never filled in by this class; whoever saves the
    ''' record must set them.
    ''' </summary>
    Private m_Create_user_id As Integer
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    Private m_Update_date As DateTime
    ''' <summary>
    ''' Same rule as Create_date: unset means DateTime.MinValue. No order between creation and
    ''' update dates is enforced here.
    ''' </summary>
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As DateTime)
            m_Update_date = value
        End Set
    End Property

    Private m_Update_user_id As Integer
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' An unassigned record holds the enum's zero value, whichever Enums.DataState member that is.
    ''' </summary>
    Private m_Data_state As Enums.DataState
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Enums.DataState)
            m_Data_state = value
        End Set
    End Property


    ''' <summary>
    ''' Returns Document_type, the same value as the key property.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Read-only: to change the key, assign Document_type; there is no separate field to
            ' keep in step.
            Return m_Document_type
        End Get
    End Property

    ''' <summary>
    ''' Leaves every field at its type default: 0 for the Integers, Nothing for the Strings,
    ''' DateTime.MinValue for both dates and the zero value for Data_state.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal document_type As Integer, ByVal document_seq As Integer, ByVal document_name As String, ByVal insurance_flg As String, ByVal dentistry_kbn As String, ByVal remark_only_flg As String, ByVal karte_kbn As String, ByVal karte_color As String, ByVal type_name As String, ByVal karte_type As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)


    End Sub
End Class
End Namespace
