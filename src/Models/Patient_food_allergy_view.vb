' Holds one food-allergy entry together with the food's display name: ids for the entry and the
' patient, the food code and FoodName, the entry date, the base id, audit stamps and a data state.
' Each property reads or writes one private field with no checks, so FoodName and Food_code are
' not kept in step by this class. Food_allergy_id is the key for data binding and the value
' returned by PrimaryID. Unlike Patient_food_allergy, Data_state here is a plain Int32, so copying
' it to or from that class needs an explicit conversion when Option Strict is on. The class is
' serializable and marked as a component-model data object.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Models

    <Serializable()> _
    <Global.System.ComponentModel.DataObject()> _
    Public Class Patient_food_allergy_view
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' Backing field behind Food_allergy_id and PrimaryID; 0 until set.
        ''' </summary>
        Private m_Food_allergy_id As Int32
        Private m_Patient_id As Int32
        Private m_Food_code As String
        ''' <summary>
        ''' A name stored beside Food_code; changing one does not update the other.
        ''' </summary>
        Private m_FoodName As String
        ''' <summary>
        ''' Unassigned, this holds Date.MinValue, not Nothing.
        ''' </summary>
        Private m_Input_date As Date
        Private m_Base_id As Int32
        Private m_Create_date As Date
        Private m_Create_user_id As Int32
        Private m_Update_date As Date
        Private m_Update_user_id As Int32
        ''' <summary>
        ''' Any Int32 is accepted here, including values with no matching DataState member.
        ''' </summary>
        Private m_Data_state As Int32


        ''' <summary>
        ''' Parameterless constructor needed when tools create the object before setting properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub
        Public Sub New(ByVal food_allergy_id As Int32, ByVal patient_id As Int32, ByVal food_code As String, ByVal FoodName As String, ByVal input_date As Date, ByVal base_id As Int32, ByVal create_date As Date, ByVal create_user_id As Int32, ByVal update_date As Date, ByVal update_user_id As Int32, ByVal data_state As Int32)
            MyBase.New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' Marks Food_allergy_id as a non-nullable identity primary key for data-bound controls.
        ''' </summary>
        <Global.System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Food_allergy_id() As Int32
            Get
                Return Me.m_Food_allergy_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Food_allergy_id = Value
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
        Public Property Food_code() As String
            Get
                Return Me.m_Food_code
            End Get
            Set(ByVal Value As String)
                Me.m_Food_code = Value
            End Set
        End Property
        Public Property FoodName() As String
            Get
                Return Me.m_FoodName
            End Get
            Set(ByVal Value As String)
                ' Nothing and empty strings are stored unchanged.
                Me.m_FoodName = Value
            End Set
        End Property
        Public Property Input_date() As Date
            Get
                Return Me.m_Input_date
            End Get
            Set(ByVal Value As Date)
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
        Public Property Data_state() As Int32
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Int32)
                ' No range check is made on the number stored.
                Me.m_Data_state = Value
            End Set
        End Property
        ''' <summary>
        ''' Reads the same field as Food_allergy_id, so the two always report the same value.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Food_allergy_id
            End Get
        End Property
#End Region


    End Class

End Namespace
