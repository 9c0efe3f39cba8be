' Holds one accept record as plain properties, each backed by a private field and read or written
' without any checks. Unset values keep the language defaults: 0 for the integers,
' DateTime.MinValue for the dates and Nothing for Remarks. Data_state carries a DataState value,
' and Deleted is the state the managers use to hide rows logically. PrimaryID exposes Accept_id to
' code that works with any Common.Model.
Imports System
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable lets .NET serialization copy instances, which covers every private field;
    ''' DataObject lists the class as a source for design-time data binding.
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Accept
        Inherits Common.Model

#Region " Constructors "

        ''' <summary>
        ''' Leaves every field at its default; callers fill them in through the properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub


        Public Sub New(ByVal accept_id As Integer, ByVal accept_time As DateTime, ByVal accept_seq As Integer, ByVal patient_id As Integer, ByVal current_status_id As Integer, ByVal treatment_user_id As Integer, ByVal insurance_combi_id As Integer, ByVal remarks As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)
            MyBase.New()
        End Sub

#End Region

#Region " Properties "

        Private m_Accept_id As Integer
        ''' <summary>
        ''' DataObjectField(True, True, False) marks Accept_id as the primary key, as a
        ''' database-generated identity and as not nullable, for data-binding controls that read
        ''' these flags.
        ''' </summary>
        <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
        Public Property Accept_id() As Integer
            Get
                Return m_Accept_id
            End Get
            Set(ByVal Value As Integer)
                m_Accept_id = Value
            End Set
        End Property


        Private m_Accept_time As DateTime
        Public Property Accept_time() As DateTime
            Get
                Return m_Accept_time
            End Get
            Set(ByVal Value As DateTime)
                m_Accept_time = Value
            End Set
        End Property


        Private m_Accept_seq As Integer
        Public Property Accept_seq() As Integer
            Get
                Return m_Accept_seq
            End Get
            Set(ByVal Value As Integer)
                m_Accept_seq = Value
            End Set
        End Property


        Private m_Patient_id As Integer
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property


        Private m_Current_status_id As Integer
        Public Property Current_status_id() As Integer
            Get
                Return m_Current_status_id
            End Get
            Set(ByVal Value As Integer)
                m_Current_status_id = Value
            End Set
        End Property


        Private m_Treatment_user_id As Integer
        Public Property Treatment_user_id() As Integer
            Get
                Return m_Treatment_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Treatment_user_id = Value
            End Set
        End Property


        Private m_Insurance_combi_id As Integer
        Public Property Insurance_combi_id() As Integer
            Get
                Return m_Insurance_combi_id
            End Get
            Set(ByVal Value As Integer)
                m_Insurance_combi_id = Value
            End Set
        End Property


        ''' <summary>
        ''' Remarks stays Nothing until it is set, unlike the value-type properties, so code reading
        ''' it should allow for Nothing.
        ''' </summary>
        Private m_Remarks As String
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal Value As String)
                m_Remarks = Value
            End Set
        End Property


        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property


        Private m_Create_date As DateTime
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As DateTime)
                m_Create_date = Value
            End Set
        End Property


        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property


        Private m_Update_date As DateTime
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As DateTime)
                m_Update_date = Value
            End Set
        End Property


        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property


        ''' <summary>
        ''' Kept as the enum itself; when it comes from the database it is read as a number and cast
        ''' back, as Visit_history_commonManager does for its own records.
        ''' </summary>
        Private m_Data_state As Enums.DataState
        Public Property Data_state() As Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                m_Data_state = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Overrides the base class's PrimaryID so code working on Common.Model can get the key; it
        ''' reads the field directly and so always matches Accept_id.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Accept_id
            End Get
        End Property

    End Class
End Namespace
