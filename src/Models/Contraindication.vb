' Holds one contraindication settings row as a serializable, data-bindable object carrying a
' Staff_id and a Base_id. Most of its state is four parallel blocks of six Boolean level flags
' (incompatible drugs, contraindication, target age, food allerg), plus two single flags. Each
' flag is stored in its own private field and exposed through a property that reads or writes only
' that field. Nothing checks or combines the flags, so any mix of True and False is kept as set.
' The audit dates, user ids and Data_state are plain values the caller assigns; no member here
' stamps them.
Option Strict On

Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Contraindication
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Contraindication

        Inherits Common.Model

#Region "Private Members"

        ''' <summary>
        ''' Backs Contraindication_id, the property marked as identity primary key, and defaults to
        ''' 0.
        ''' </summary>
        Private m_Contraindication_id As Integer
        ''' <summary>
        ''' Stored without any lookup or check, so 0 or an unknown id is kept as given.
        ''' </summary>
        Private m_Staff_id As Integer
        ''' <summary>
        ''' Starts four blocks of six flags. The levels are separate fields rather than an array, so
        ''' adding a seventh level means a new field and property in each block and a new
        ''' constructor parameter, all keeping the 1 to 6 naming in step.
        ''' </summary>
        Private m_Incompatible_drugs_level_1_flag As Boolean
        Private m_Incompatible_drugs_level_2_flag As Boolean
        Private m_Incompatible_drugs_level_3_flag As Boolean
        Private m_Incompatible_drugs_level_4_flag As Boolean
        Private m_Incompatible_drugs_level_5_flag As Boolean
        Private m_Incompatible_drugs_level_6_flag As Boolean
        ''' <summary>
        ''' Uses the same six-level layout as the incompatible drugs block. Each level is
        ''' independent, so level 4 being True says nothing about levels 1 to 3.
        ''' </summary>
        Private m_Contraindication_level_1_flag As Boolean
        Private m_Contraindication_level_2_flag As Boolean
        Private m_Contraindication_level_3_flag As Boolean
        Private m_Contraindication_level_4_flag As Boolean
        Private m_Contraindication_level_5_flag As Boolean
        Private m_Contraindication_level_6_flag As Boolean
        ''' <summary>
        ''' Boolean fields default to False, so a freshly constructed instance reports every target
        ''' age level as off until a setter runs.
        ''' </summary>
        Private m_Target_age_level_1_flag As Boolean
        Private m_Target_age_level_2_flag As Boolean
        Private m_Target_age_level_3_flag As Boolean
        Private m_Target_age_level_4_flag As Boolean
        Private m_Target_age_level_5_flag As Boolean
        Private m_Target_age_level_6_flag As Boolean
        ''' <summary>
        ''' Six food allerg levels laid out like the other blocks; m_Food_allerg_level_n_flag pairs
        ''' only with Food_allerg_level_n_flag.
        ''' </summary>
        Private m_Food_allerg_level_1_flag As Boolean
        Private m_Food_allerg_level_2_flag As Boolean
        Private m_Food_allerg_level_3_flag As Boolean
        Private m_Food_allerg_level_4_flag As Boolean
        Private m_Food_allerg_level_5_flag As Boolean
        Private m_Food_allerg_level_6_flag As Boolean
        ''' <summary>
        ''' Unlike the four blocks, drug allergy and dosage each have a single flag with no levels.
        ''' </summary>
        Private m_Drug_allergy_flag As Boolean
        Private m_Dosage_flag As Boolean
        ''' <summary>
        ''' Stored as a plain Integer, 0 when unset.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' This class never fills the four audit fields, so a new instance has Date.MinValue dates
        ''' and 0 user ids until the caller sets them.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Enum-typed state that holds the enum's zero member until assigned.
        ''' </summary>
        Private m_Data_state As Enums.DataState

#End Region

#Region "Constructors"

        ''' <summary>
        ''' The parameterless constructor lets ObjectDataSource-style binding and serializers create
        ''' an empty instance and then set each flag through its property.
        ''' </summary>
        Public Sub New()
        MyBase.New()
        End Sub

    Public Sub New(ByVal contraindication_id As Integer, ByVal staff_id As Integer, ByVal incompatible_drugs_level_1_flag As Boolean, ByVal incompatible_drugs_level_2_flag As Boolean, ByVal incompatible_drugs_level_3_flag As Boolean, ByVal incompatible_drugs_level_4_flag As Boolean, ByVal incompatible_drugs_level_5_flag As Boolean, ByVal incompatible_drugs_level_6_flag As Boolean, ByVal contraindication_level_1_flag As Boolean, ByVal contraindication_level_2_flag As Boolean, ByVal contraindication_level_3_flag As Boolean, ByVal contraindication_level_4_flag As Boolean, ByVal contraindication_level_5_flag As Boolean, ByVal contraindication_level_6_flag As Boolean, ByVal target_age_level_1_flag As Boolean, ByVal target_age_level_2_flag As Boolean, ByVal target_age_level_3_flag As Boolean, ByVal target_age_level_4_flag As Boolean, ByVal target_age_level_5_flag As Boolean, ByVal target_age_level_6_flag As Boolean, ByVal food_allerg_level_1_flag As Boolean, ByVal food_allerg_level_2_flag As Boolean, ByVal food_allerg_level_3_flag As Boolean, ByVal food_allerg_level_4_flag As Boolean, ByVal food_allerg_level_5_flag As Boolean, ByVal food_allerg_level_6_flag As Boolean, ByVal drug_allergy_flag As Boolean, ByVal dosage_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Primary key, identity and not nullable are metadata read by DataObject-aware designers; they
    ''' have no effect on what the setter accepts.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Contraindication_id() As Integer
        Get
            Return m_Contraindication_id
        End Get
        Set(ByVal Value As Integer)
            m_Contraindication_id = Value
        End Set
    End Property

    Public Property Staff_id() As Integer
        Get
            Return m_Staff_id
        End Get
        Set(ByVal Value As Integer)
            m_Staff_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Each flag setter assigns the value straight to its own field. No event is raised and no
    ''' other flag changes, so setting level 1 to False leaves level 2 as it was.
    ''' </summary>
    Public Property Incompatible_drugs_level_1_flag() As Boolean
        Get
            Return m_Incompatible_drugs_level_1_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Incompatible_drugs_level_1_flag = Value
        End Set
    End Property

    Public Property Incompatible_drugs_level_2_flag() As Boolean
        Get
            Return m_Incompatible_drugs_level_2_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Incompatible_drugs_level_2_flag = Value
        End Set
    End Property

    Public Property Incompatible_drugs_level_3_flag() As Boolean
        Get
            Return m_Incompatible_drugs_level_3_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Incompatible_drugs_level_3_flag = Value
        End Set
    End Property

    Public Property Incompatible_drugs_level_4_flag() As Boolean
        Get
            Return m_Incompatible_drugs_level_4_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Incompatible_drugs_level_4_flag = Value
        End Set
    End Property

    Public Property Incompatible_drugs_level_5_flag() As Boolean
        Get
            Return m_Incompatible_drugs_level_5_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Incompatible_drugs_level_5_flag = Value
        End Set
    End Property

    Public Property Incompatible_drugs_level_6_flag() As Boolean
        Get
            Return m_Incompatible_drugs_level_6_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Incompatible_drugs_level_6_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' The contraindication level properties follow the same get/set pairing, mapping
    ''' Contraindication_level_n_flag to m_Contraindication_level_n_flag for n from 1 to 6.
    ''' </summary>
    Public Property Contraindication_level_1_flag() As Boolean
        Get
            Return m_Contraindication_level_1_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contraindication_level_1_flag = Value
        End Set
    End Property

    Public Property Contraindication_level_2_flag() As Boolean
        Get
            Return m_Contraindication_level_2_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contraindication_level_2_flag = Value
        End Set
    End Property

    Public Property Contraindication_level_3_flag() As Boolean
        Get
            Return m_Contraindication_level_3_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contraindication_level_3_flag = Value
        End Set
    End Property

    Public Property Contraindication_level_4_flag() As Boolean
        Get
            Return m_Contraindication_level_4_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contraindication_level_4_flag = Value
        End Set
    End Property

    Public Property Contraindication_level_5_flag() As Boolean
        Get
            Return m_Contraindication_level_5_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contraindication_level_5_flag = Value
        End Set
    End Property

    Public Property Contraindication_level_6_flag() As Boolean
        Get
            Return m_Contraindication_level_6_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contraindication_level_6_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Target age levels 1 to 6 mirror the fields above one for one, so reading level 5 returns
    ''' exactly what was last written to level 5.
    ''' </summary>
    Public Property Target_age_level_1_flag() As Boolean
        Get
            Return m_Target_age_level_1_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Target_age_level_1_flag = Value
        End Set
    End Property

    Public Property Target_age_level_2_flag() As Boolean
        Get
            Return m_Target_age_level_2_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Target_age_level_2_flag = Value
        End Set
    End Property

    Public Property Target_age_level_3_flag() As Boolean
        Get
            Return m_Target_age_level_3_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Target_age_level_3_flag = Value
        End Set
    End Property

    Public Property Target_age_level_4_flag() As Boolean
        Get
            Return m_Target_age_level_4_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Target_age_level_4_flag = Value
        End Set
    End Property

    Public Property Target_age_level_5_flag() As Boolean
        Get
            Return m_Target_age_level_5_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Target_age_level_5_flag = Value
        End Set
    End Property

    Public Property Target_age_level_6_flag() As Boolean
        Get
            Return m_Target_age_level_6_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Target_age_level_6_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Food allerg levels map one to one to their fields, and nothing here ties any food allerg
    ''' level to Drug_allergy_flag.
    ''' </summary>
    Public Property Food_allerg_level_1_flag() As Boolean
        Get
            Return m_Food_allerg_level_1_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Food_allerg_level_1_flag = Value
        End Set
    End Property

    Public Property Food_allerg_level_2_flag() As Boolean
        Get
            Return m_Food_allerg_level_2_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Food_allerg_level_2_flag = Value
        End Set
    End Property

    Public Property Food_allerg_level_3_flag() As Boolean
        Get
            Return m_Food_allerg_level_3_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Food_allerg_level_3_flag = Value
        End Set
    End Property

    Public Property Food_allerg_level_4_flag() As Boolean
        Get
            Return m_Food_allerg_level_4_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Food_allerg_level_4_flag = Value
        End Set
    End Property

    Public Property Food_allerg_level_5_flag() As Boolean
        Get
            Return m_Food_allerg_level_5_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Food_allerg_level_5_flag = Value
        End Set
    End Property

    Public Property Food_allerg_level_6_flag() As Boolean
        Get
            Return m_Food_allerg_level_6_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Food_allerg_level_6_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' A single flag, False by default.
    ''' </summary>
    Public Property Drug_allergy_flag() As Boolean
        Get
            Return m_Drug_allergy_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Drug_allergy_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' A single flag, stored and returned unchanged.
    ''' </summary>
    Public Property Dosage_flag() As Boolean
        Get
            Return m_Dosage_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Dosage_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns whatever Integer was last assigned, with 0 before any assignment.
    ''' </summary>
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property

    ''' <summary>
    ''' No ordering between Create_date and Update_date is enforced; either setter accepts any Date.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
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

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Keeps whatever Integer is assigned; 0 is also what an instance reports before any
    ''' assignment.
    ''' </summary>
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the state exactly as last assigned; nothing in this class moves it between states
    ''' when other properties change.
    ''' </summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

#End Region

#Region " Public Methods"

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return 0
        End Get
    End Property

#End Region

  End Class

End Namespace
