' Holds one postal-code row as a serializable data object: a Code, old and new postal strings,
' Pref, City and Town names with their _kana counterparts, several enum-typed fields and the audit
' fields, each behind a plain read/write property. Unlike a model with an integer identity, no
' property here carries the DataObjectField key attribute, and PrimaryID returns the constant -1.
' As a result, anything keyed on PrimaryID sees the same value for every Postal instance and
' cannot tell two instances apart. No setter validates or converts its value.
Imports FENDAZA.Common.Enums

Namespace Models

    <Serializable(), ComponentModel.DataObject()> _
    Public Class Postal
        Inherits FENDAZA.Common.Model

#Region "Fields"

        ''' <summary>
        ''' Code is a String, not an Integer, so it cannot serve as the Integer value that PrimaryID
        ''' returns.
        ''' </summary>
        Private m_Code As String
        ''' <summary>
        ''' Postal_old and Postal_new are kept as text, which preserves leading zeros; as an
        ''' Integer, "0123" would become 123.
        ''' </summary>
        Private m_Postal_old As String
        Private m_Postal_new As String
        ''' <summary>
        ''' The _kana fields parallel Pref, City and Town, but nothing keeps each pair in step when
        ''' one side is changed.
        ''' </summary>
        Private m_Pref_kana As String
        Private m_City_kana As String
        Private m_Town_kana As String
        Private m_Pref As String
        Private m_City As String
        Private m_Town As String
        ''' <summary>
        ''' Town_kbn1 to Town_kbn4 each use their own enum type from the imported namespace, and
        ''' each starts at that type's zero value.
        ''' </summary>
        Private m_Town_kbn1 As TownKbn1
        Private m_Town_kbn2 As TownKbn2
        Private m_Town_kbn3 As TownKbn3
        Private m_Town_kbn4 As TownKbn4
        ''' <summary>
        ''' Update_kbn and Change_kbn are stored independently, and setting one does not alter the
        ''' other or Data_state.
        ''' </summary>
        Private m_Update_kbn As UpdateKbn
        Private m_Change_kbn As ChangeKbn
        ''' <summary>
        ''' Base_id and the audit fields match those on the other models, defaulting to 0 and
        ''' Date.MinValue until set.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState

#End Region

#Region "Properties"

        ''' <summary>
        ''' Code has no DataObjectField attribute, so binding tools are not told that any property
        ''' of this class is a key.
        ''' </summary>
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        Public Property Postal_old() As String
            Get
                Return m_Postal_old
            End Get
            Set(ByVal value As String)
                m_Postal_old = value
            End Set
        End Property

        Public Property Postal_new() As String
            Get
                Return m_Postal_new
            End Get
            Set(ByVal value As String)
                m_Postal_new = value
            End Set
        End Property

        Public Property Pref_kana() As String
            Get
                Return m_Pref_kana
            End Get
            Set(ByVal value As String)
                m_Pref_kana = value
            End Set
        End Property

        Public Property City_kana() As String
            Get
                Return m_City_kana
            End Get
            Set(ByVal value As String)
                m_City_kana = value
            End Set
        End Property

        Public Property Town_kana() As String
            Get
                Return m_Town_kana
            End Get
            Set(ByVal value As String)
                m_Town_kana = value
            End Set
        End Property

        Public Property Pref() As String
            Get
                Return m_Pref
            End Get
            Set(ByVal value As String)
                m_Pref = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property

        Public Property Town() As String
            Get
                Return m_Town
            End Get
            Set(ByVal value As String)
                m_Town = value
            End Set
        End Property

        Public Property Town_kbn1() As TownKbn1
            Get
                Return m_Town_kbn1
            End Get
            Set(ByVal value As TownKbn1)
                m_Town_kbn1 = value
            End Set
        End Property

        Public Property Town_kbn2() As TownKbn2
            Get
                Return m_Town_kbn2
            End Get
            Set(ByVal value As TownKbn2)
                m_Town_kbn2 = value
            End Set
        End Property

        Public Property Town_kbn3() As TownKbn3
            Get
                Return m_Town_kbn3
            End Get
            Set(ByVal value As TownKbn3)
                m_Town_kbn3 = value
            End Set
        End Property

        Public Property Town_kbn4() As TownKbn4
            Get
                Return m_Town_kbn4
            End Get
            Set(ByVal value As TownKbn4)
                m_Town_kbn4 = value
            End Set
        End Property

        Public Property Update_kbn() As UpdateKbn
            Get
                Return m_Update_kbn
            End Get
            Set(ByVal value As UpdateKbn)
                m_Update_kbn = value
            End Set
        End Property

        Public Property Change_kbn() As ChangeKbn
            Get
                Return m_Change_kbn
            End Get
            Set(ByVal value As ChangeKbn)
                m_Change_kbn = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Returns -1 whatever the fields hold, so the base Model gets the same key from every
        ''' Postal instance.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return -1
            End Get
        End Property

#End Region

#Region "Constractor"

        ''' <summary>
        ''' Leaves every field at its type default: Nothing for all the strings, 0 for the integers,
        ''' Date.MinValue for the dates and the zero value for each enum.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New( _
                ByVal code As String, _
                ByVal postal_old As String, _
                ByVal postal_new As String, _
                ByVal pref_kana As String, _
                ByVal city_kana As String, _
                ByVal town_kana As String, _
                ByVal pref As String, _
                ByVal city As String, _
                ByVal town As String, _
                ByVal town_kbn1 As TownKbn1, _
                ByVal town_kbn2 As TownKbn2, _
                ByVal town_kbn3 As TownKbn3, _
                ByVal town_kbn4 As TownKbn4, _
                ByVal update_kbn As UpdateKbn, _
                ByVal change_kbn As ChangeKbn, _
                ByVal base_id As Integer, _
                ByVal create_date As Date, _
                ByVal create_user_id As Integer, _
                ByVal update_date As Date, _
                ByVal update_user_id As Integer, _
                ByVal data_state As DataState _
                )

        End Sub

#End Region

    End Class

End Namespace
