' Represents one drug-allergy entry for a patient: its own id, the patient's id, a drug code, the
' date it was entered, the base id, audit stamps and a data state. Each property is a direct get
' and set on one private field, with no validation or side effects, so the loading and saving code
' decides every value. Drug_allergy_id is the field marked as key for data-bound components, and
' the patient and drug are referred to only by number and code. The class is serializable and
' marked as a component-model data object.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Models

    <Serializable()> _
    <Global.System.ComponentModel.DataObject()> _
    Public Class Patient_drug_allergy
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' Backing field for Drug_allergy_id; it is 0 until assigned.
        ''' </summary>
        Private m_Drug_allergy_id As Int32
        Private m_Patient_id As Int32
        ''' <summary>
        ''' The drug is identified only by this code string; nothing here checks it against any list
        ''' of drugs.
        ''' </summary>
        Private m_Drug_code As String
        ''' <summary>
        ''' Left unassigned, this reads as Date.MinValue rather than Nothing.
        ''' </summary>
        Private m_Input_date As Date
        Private m_Base_id As Int32
        Private m_Create_date As Date
        Private m_Create_user_id As Int32
        Private m_Update_date As Date
        Private m_Update_user_id As Int32
        Private m_Data_state As FENDAZA.Common.Enums.DataState


        ''' <summary>
        ''' Parameterless constructor needed by serialization and binding tools that create the
        ''' object and then set properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub
        Public Sub New(ByVal drug_allergy_id As Int32, ByVal patient_id As Int32, ByVal drug_code As String, ByVal input_date As Date, ByVal base_id As Int32, ByVal create_date As Date, ByVal create_user_id As Int32, ByVal update_date As Date, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
            MyBase.New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' Marks Drug_allergy_id as the primary key, an identity value and non-nullable for
        ''' data-bound controls.
        ''' </summary>
        <Global.System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Drug_allergy_id() As Int32
            Get
                Return Me.m_Drug_allergy_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Drug_allergy_id = Value
            End Set
        End Property
        Public Property Patient_id() As Int32
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Patient_id = Value
            End Set
        End Property
        Public Property Drug_code() As String
            Get
                Return Me.m_Drug_code
            End Get
            Set(ByVal Value As String)
                ' The code is stored as given, including Nothing or an empty string.
                Me.m_Drug_code = Value
            End Set
        End Property
        Public Property Input_date() As Date
            Get
                Return Me.m_Input_date
            End Get
            Set(ByVal Value As Date)
                ' The full Date value is kept, so a time of day passed in stays with it.
                Me.m_Input_date = Value
            End Set
        End Property
        Public Property Base_id() As Int32
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Int32)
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
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property
#End Region


    End Class

End Namespace
