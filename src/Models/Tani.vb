' Holds one Tani record as a plain data object: a code, a name, a Tani_kansan_keisu value stored
' as text, and the shared audit fields. Each property is a direct get/set over its own private
' field. PrimaryID returns 0 for every instance, so code that works through FENDAZA.Common.Model
' cannot tell Tani records apart by that property. Serializable and DataObject allow runtime
' serialization and designer data-source binding.
Imports System

Namespace Models
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Tani
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        Private m_Tani_code As String
        Private m_Tani_mei As String
        ''' <summary>
        ''' Held as a String even though its name suggests a numeric factor. Any arithmetic use must
        ''' parse it, and nothing here checks that it parses.
        ''' </summary>
        Private m_Tani_kansan_keisu As String
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Written with the full FENDAZA.Common.Enums.DataState name because this file does not
        ''' import that namespace.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub
        Public Sub New( _
                  ByVal tani_code As String, _
                  ByVal tani_mei As String, _
                  ByVal tani_kansan_keisu As String, _
                  ByVal base_id As Integer, _
                  ByVal create_date As DateTime, _
                  ByVal create_user_id As Integer, _
                  ByVal update_date As DateTime, _
                  ByVal update_user_id As Integer, _
                  ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Every instance returns the same value, so a comparison, lookup or dictionary key built
        ''' on PrimaryID would treat all Tani records as one. The record's own fields have to be
        ''' used instead.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                '複合主キーであるため、この戻り値は無効です
                Return 0
            End Get
        End Property
        ''' <summary>
        ''' Unlike the single-id models, no property in this class carries a DataObjectField key
        ''' attribute, so binding tools are told of no key column.
        ''' </summary>
        Public Property Tani_code() As String
            Get
                Return m_Tani_code
            End Get
            Set(ByVal Value As String)
                m_Tani_code = Value
            End Set
        End Property
        Public Property Tani_mei() As String
            Get
                Return m_Tani_mei
            End Get
            Set(ByVal Value As String)
                m_Tani_mei = Value
            End Set
        End Property
        Public Property Tani_kansan_keisu() As String
            Get
                Return m_Tani_kansan_keisu
            End Get
            Set(ByVal Value As String)
                m_Tani_kansan_keisu = Value
            End Set
        End Property
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As DateTime)
                m_Create_date = Value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As DateTime)
                m_Update_date = Value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
