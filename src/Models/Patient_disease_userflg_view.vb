' Carries one patient-disease record in memory: its own id, the owning patient's id, start and end
' dates, a disease code and name, several flags and codes, the base id, audit stamps and a data
' state, plus a User_flg flag and a Modifier_code string. Every property reads or writes exactly
' one private field with no checks, so values come back just as they were stored.
' Patient_disease_id is the key, both for data binding and through the PrimaryID override, while
' Patient_id only refers to a patient by number and holds no object reference. The class is
' serializable and marked as a component-model data object for binding tools.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Models

    <Serializable()> _
    <Global.System.ComponentModel.DataObject()> _
    Public Class Patient_disease_userflg_view
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' Backing field shared by Patient_disease_id and PrimaryID; it is 0 until assigned.
        ''' </summary>
        Private m_Patient_disease_id As Int32
        ''' <summary>
        ''' Only the patient's number is kept, so loading the related Patient is left to other code.
        ''' </summary>
        Private m_Patient_id As Int32
        ''' <summary>
        ''' Unassigned dates hold Date.MinValue, so a record whose end date was never set reports
        ''' 1/1/0001 rather than Nothing.
        ''' </summary>
        Private m_Start_date As Date
        Private m_End_date As Date
        ''' <summary>
        ''' All four Boolean flags in this class default to False.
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
        Private m_Data_state As FENDAZA.Common.Enums.DataState
        ''' <summary>
        ''' User_flg and Modifier_code are what this class has beyond the disease fields it shares
        ''' with Patient_disease_view, which carries the patient's medical number and names instead.
        ''' </summary>
        Private m_User_flg As Boolean
        Private m_Modifier_code As String


        ''' <summary>
        ''' Parameterless constructor used when serialization or binding tools create the object
        ''' before setting its properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub
        Public Sub New(ByVal patient_disease_id As Int32, ByVal patient_id As Int32, ByVal start_date As Date, ByVal end_date As Date, ByVal syu_flag As Boolean, ByVal disease_code As String, ByVal patient_disease_name As String, ByVal tokuteitaisyo_kbn As String, ByVal tenki_kbn As String, ByVal utagai_flag As Boolean, ByVal kyuusei_flag As Boolean, ByVal base_id As Int32, ByVal create_date As Date, ByVal create_user_id As Int32, ByVal update_date As Date, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState, ByVal user_flg As Boolean, ByVal modifier_code As String)
            MyBase.New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' Marks Patient_disease_id as the primary key, identity value and a non-nullable field for
        ''' data-bound components.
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
        Public Property Start_date() As Date
            Get
                Return Me.m_Start_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Start_date = Value
            End Set
        End Property
        ''' <summary>
        ''' No order is enforced between Start_date and End_date; an end date earlier than the start
        ''' date is stored as given.
        ''' </summary>
        Public Property End_date() As Date
            Get
                Return Me.m_End_date
            End Get
            Set(ByVal Value As Date)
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
                ' The code is kept as a raw string; nothing here trims it or checks that it
                ' matches Patient_disease_name.
                Me.m_Disease_code = Value
            End Set
        End Property
        Public Property Patient_disease_name() As String
            Get
                Return Me.m_Patient_disease_name
            End Get
            Set(ByVal Value As String)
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
        ''' Any Boolean is accepted and it has no effect on the other fields.
        ''' </summary>
        Public Property User_flg() As Boolean
            Get
                Return Me.m_User_flg
            End Get
            Set(ByVal Value As Boolean)
                Me.m_User_flg = Value
            End Set
        End Property
        Public Property Modifier_code() As String
            Get
                Return Me.m_Modifier_code
            End Get
            Set(ByVal Value As String)
                ' Nothing and empty strings are stored as they are.
                Me.m_Modifier_code = Value
            End Set
        End Property
        ''' <summary>
        ''' Returns the same field as Patient_disease_id, so the two always agree; PrimaryID has no
        ''' setter of its own.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Patient_disease_id
            End Get
        End Property
#End Region


    End Class

End Namespace
