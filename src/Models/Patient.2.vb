' Holds one patient row in memory: its id, medical number and patient code, name, sex, birthday,
' contact details, blood type and Rh values, a flag, the base it belongs to, audit stamps and a
' data state. Each public property reads or writes exactly one private field, with no validation,
' conversion or side effect, so whatever a caller or data layer stores comes back unchanged.
' Nothing in the class fills in its own values, so the code that loads or saves a patient owns
' every field. The class is serializable and marked as a component-model data object, so binding
' tools can list and edit it. Patient_id is also the value returned by the PrimaryID override.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Models

    ''' <summary>
    ''' Serialization copies every private field, so any field added later must be of a serializable
    ''' type; all current fields are Int32, String, Date, Boolean or an enum.
    ''' </summary>
    <Serializable()> _
    <Global.System.ComponentModel.DataObject()> _
    Public Class Patient
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' Backing field for both Patient_id and PrimaryID; it stays 0 until set, so a freshly
        ''' created Patient reports PrimaryID 0.
        ''' </summary>
        Private m_Patient_id As Int32
        Private m_Medical_no As String
        Private m_Patient_code As String
        Private m_First_name As String
        Private m_Last_name As String
        Private m_Sex_kbn As String
        ''' <summary>
        ''' A Date field that is never assigned holds Date.MinValue (1/1/0001 00:00), not Nothing,
        ''' so code that checks for "no birthday" has to compare against that value.
        ''' </summary>
        Private m_Birthday As Date
        Private m_Moth As String
        Private m_Zip As String
        Private m_Address As String
        Private m_Tel As String
        Private m_Bloodtype_kbn As String
        Private m_Rh_kbn As String
        ''' <summary>
        ''' Boolean fields start as False until a value is set.
        ''' </summary>
        Private m_Shoumei_flag As Boolean
        Private m_Base_id As Int32
        ''' <summary>
        ''' The audit pair of creation date and user id, and the update pair below it, are plain
        ''' values that nothing here stamps automatically.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Int32
        Private m_Update_date As Date
        Private m_Update_user_id As Int32
        ''' <summary>
        ''' Starts at the enum's zero value when never assigned.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState


        ''' <summary>
        ''' A parameterless constructor is needed by serialization and data-binding tools that
        ''' create the object first and then set its properties one by one.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub
        Public Sub New(ByVal patient_id As Int32, ByVal medical_no As String, ByVal patient_code As String, ByVal first_name As String, ByVal last_name As String, ByVal sex_kbn As String, ByVal birthday As Date, ByVal moth As String, ByVal zip As String, ByVal address As String, ByVal tel As String, ByVal bloodtype_kbn As String, ByVal rh_kbn As String, ByVal shoumei_flag As Boolean, ByVal base_id As Int32, ByVal create_date As Date, ByVal create_user_id As Int32, ByVal update_date As Date, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
            MyBase.New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' DataObjectField(True, True, False) tells data-bound components that Patient_id is the
        ''' primary key, is an identity value and is not nullable.
        ''' </summary>
        <Global.System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Patient_id() As Int32
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Patient_id = Value
            End Set
        End Property
        Public Property Medical_no() As String
            Get
                Return Me.m_Medical_no
            End Get
            Set(ByVal Value As String)
                ' Strings are kept exactly as given, so Nothing, an empty string and padded text
                ' are all stored and returned unchanged.
                Me.m_Medical_no = Value
            End Set
        End Property
        Public Property Patient_code() As String
            Get
                Return Me.m_Patient_code
            End Get
            Set(ByVal Value As String)
                Me.m_Patient_code = Value
            End Set
        End Property
        Public Property First_name() As String
            Get
                Return Me.m_First_name
            End Get
            Set(ByVal Value As String)
                Me.m_First_name = Value
            End Set
        End Property
        Public Property Last_name() As String
            Get
                Return Me.m_Last_name
            End Get
            Set(ByVal Value As String)
                Me.m_Last_name = Value
            End Set
        End Property
        Public Property Sex_kbn() As String
            Get
                Return Me.m_Sex_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Sex_kbn = Value
            End Set
        End Property
        Public Property Birthday() As Date
            Get
                Return Me.m_Birthday
            End Get
            Set(ByVal Value As Date)
                ' The whole Date value is stored, including any time of day, so comparing
                ' birthdays by date alone needs .Date on both sides.
                Me.m_Birthday = Value
            End Set
        End Property
        Public Property Moth() As String
            Get
                Return Me.m_Moth
            End Get
            Set(ByVal Value As String)
                Me.m_Moth = Value
            End Set
        End Property
        Public Property Zip() As String
            Get
                Return Me.m_Zip
            End Get
            Set(ByVal Value As String)
                Me.m_Zip = Value
            End Set
        End Property
        Public Property Address() As String
            Get
                Return Me.m_Address
            End Get
            Set(ByVal Value As String)
                Me.m_Address = Value
            End Set
        End Property
        Public Property Tel() As String
            Get
                Return Me.m_Tel
            End Get
            Set(ByVal Value As String)
                Me.m_Tel = Value
            End Set
        End Property
        Public Property Bloodtype_kbn() As String
            Get
                Return Me.m_Bloodtype_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Bloodtype_kbn = Value
            End Set
        End Property
        Public Property Rh_kbn() As String
            Get
                Return Me.m_Rh_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Rh_kbn = Value
            End Set
        End Property
        Public Property Shoumei_flag() As Boolean
            Get
                Return Me.m_Shoumei_flag
            End Get
            Set(ByVal Value As Boolean)
                ' Any Boolean is accepted; there is no link between this flag and any other field.
                Me.m_Shoumei_flag = Value
            End Set
        End Property
        Public Property Base_id() As Int32
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Int32)
                ' Only the number is stored; no check is made that a matching base exists.
                Me.m_Base_id = Value
            End Set
        End Property
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property
        Public Property Create_user_id() As Int32
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Create_user_id = Value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property
        Public Property Update_user_id() As Int32
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Update_user_id = Value
            End Set
        End Property
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property
        ''' <summary>
        ''' Read-only override of the base class's PrimaryID that returns the same field as
        ''' Patient_id, so after Patient_id = 42 PrimaryID also reads 42, and it cannot be set on
        ''' its own.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Patient_id
            End Get
        End Property
#End Region


    End Class

End Namespace
