' Holds one patient-disease record together with the patient's medical number and first and last
' names, so each instance carries the patient's identifying text next to the disease fields:
' dates, code and name, flags and codes, base id, audit stamps and data state. Every property
' reads or writes one private field with no checks or derived values. The patient data are
' independent copies: changing a Patient object's name or medical number does not change the
' values held here, and the reverse is also true. Patient_disease_id is the key, both for data
' binding and through the PrimaryID override. The class is serializable and marked as a
' component-model data object.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Models

    <Serializable()> _
    <Global.System.ComponentModel.DataObject()> _
    Public Class Patient_disease_view
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' Backing field behind both Patient_disease_id and PrimaryID.
        ''' </summary>
        Private m_Patient_disease_id As Int32
        ''' <summary>
        ''' Links to a patient by number only; the copied name fields below are not kept in step
        ''' with it.
        ''' </summary>
        Private m_Patient_id As Int32
        ''' <summary>
        ''' These three strings copy values that Patient also holds; whoever fills this object
        ''' decides how current they are.
        ''' </summary>
        Private m_Medical_no As String
        Private m_First_name As String
        Private m_Last_name As String
        ''' <summary>
        ''' Dates left unassigned read as Date.MinValue, not Nothing, so a missing end date shows as
        ''' 1/1/0001.
        ''' </summary>
        Private m_Start_date As Date
        Private m_End_date As Date
        ''' <summary>
        ''' The four Boolean flags start as False.
        ''' </summary>
        Private m_Syu_flag As Boolean
        Private m_Disease_code As String
        Private m_Patient_disease_name As String
        Private m_Tokuteitaisyo_kbn As String
        Private m_Tenki_kbn As String
        Private m_Utagai_flag As Boolean
        Private m_Kyuusei_flag As Boolean
        Private m_Base_id As Int32
        Private m_Create_date As Date
        Private m_Create_user_id As Int32
        Private m_Update_date As Date
        Private m_Update_user_id As Int32
        ''' <summary>
        ''' Starts at the enum's zero value if never set.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState


        ''' <summary>
        ''' Parameterless constructor for serialization and binding tools that set properties after
        ''' creating the object.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub
        Public Sub New(ByVal patient_disease_id As Int32, ByVal patient_id As Int32, ByVal medical_no As String, ByVal first_name As String, ByVal last_name As String, ByVal start_date As Date, ByVal end_date As Date, ByVal syu_flag As Boolean, ByVal disease_code As String, ByVal patient_disease_name As String, ByVal tokuteitaisyo_kbn As String, ByVal tenki_kbn As String, ByVal utagai_flag As Boolean, ByVal kyuusei_flag As Boolean, ByVal base_id As Int32, ByVal create_date As Date, ByVal create_user_id As Int32, ByVal update_date As Date, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
            MyBase.New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' DataObjectField(True, True, False) marks Patient_disease_id as a non-nullable identity
        ''' primary key for data-bound controls.
        ''' </summary>
        <Global.System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Patient_disease_id() As Int32
            Get
                Return Me.m_Patient_disease_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Patient_disease_id = Value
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
        Public Property Medical_no() As String
            Get
                Return Me.m_Medical_no
            End Get
            Set(ByVal Value As String)
                Me.m_Medical_no = Value
            End Set
        End Property
        Public Property First_name() As String
            Get
                Return Me.m_First_name
            End Get
            Set(ByVal Value As String)
                ' Setting a name here changes only this object's copy, not any Patient instance.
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
        Public Property Start_date() As Date
            Get
                Return Me.m_Start_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Start_date = Value
            End Set
        End Property
        Public Property End_date() As Date
            Get
                Return Me.m_End_date
            End Get
            Set(ByVal Value As Date)
                ' No check ties End_date to Start_date; any pair of dates is accepted.
                Me.m_End_date = Value
            End Set
        End Property
        Public Property Syu_flag() As Boolean
            Get
                Return Me.m_Syu_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Syu_flag = Value
            End Set
        End Property
        Public Property Disease_code() As String
            Get
                Return Me.m_Disease_code
            End Get
            Set(ByVal Value As String)
                Me.m_Disease_code = Value
            End Set
        End Property
        Public Property Patient_disease_name() As String
            Get
                Return Me.m_Patient_disease_name
            End Get
            Set(ByVal Value As String)
                ' The disease name is stored independently of Disease_code, so the two can
                ' disagree if only one is changed.
                Me.m_Patient_disease_name = Value
            End Set
        End Property
        Public Property Tokuteitaisyo_kbn() As String
            Get
                Return Me.m_Tokuteitaisyo_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Tokuteitaisyo_kbn = Value
            End Set
        End Property
        Public Property Tenki_kbn() As String
            Get
                Return Me.m_Tenki_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Tenki_kbn = Value
            End Set
        End Property
        Public Property Utagai_flag() As Boolean
            Get
                Return Me.m_Utagai_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Utagai_flag = Value
            End Set
        End Property
        Public Property Kyuusei_flag() As Boolean
            Get
                Return Me.m_Kyuusei_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Kyuusei_flag = Value
            End Set
        End Property
        Public Property Base_id() As Int32
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Int32)
                ' Only the number is stored; no lookup or range check takes place.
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
        ''' Reads the same field as Patient_disease_id, so for a record with id 7 PrimaryID also
        ''' returns 7.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Patient_disease_id
            End Get
        End Property
#End Region


    End Class

End Namespace
