' Records one inspection for a patient: its own id, the patient's id, a medical-record id, an
' inspection id, the inspection date, a completion flag, remarks, the base id, audit stamps and a
' data state. Each property is a plain get and set over one private field, so nothing here marks
' an inspection complete or checks its date. The related patient, medical record and inspection
' are referred to only by number. Patient_inspection_id is the key, both for data binding and
' through the PrimaryID override. The class is serializable and marked as a component-model data
' object.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Models

    <Serializable()> _
    <Global.System.ComponentModel.DataObject()> _
    Public Class Patient_inspection
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' Backing field shared by Patient_inspection_id and PrimaryID; it starts at 0.
        ''' </summary>
        Private m_Patient_inspection_id As Int32
        Private m_Patient_id As Int32
        ''' <summary>
        ''' These two ids are plain numbers; nothing here checks that the record or the inspection
        ''' exists.
        ''' </summary>
        Private m_Medicalrecord_id As Int32
        Private m_Inspection_id As Int32
        ''' <summary>
        ''' Unassigned, this reads as Date.MinValue rather than Nothing.
        ''' </summary>
        Private m_Inspection_date As Date
        ''' <summary>
        ''' Starts as False, so a new object reads as not completed until the flag is set.
        ''' </summary>
        Private m_Completion_flag As Boolean
        Private m_Remarks As String
        Private m_Base_id As Int32
        Private m_Create_date As Date
        Private m_Create_user_id As Int32
        Private m_Update_date As Date
        Private m_Update_user_id As Int32
        Private m_Data_state As FENDAZA.Common.Enums.DataState


        ''' <summary>
        ''' Parameterless constructor used by serialization and binding tools before properties are
        ''' set.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub
        Public Sub New(ByVal patient_inspection_id As Int32, ByVal patient_id As Int32, ByVal medicalrecord_id As Int32, ByVal inspection_id As Int32, ByVal inspection_date As Date, ByVal completion_flag As Boolean, ByVal remarks As String, ByVal base_id As Int32, ByVal create_date As Date, ByVal create_user_id As Int32, ByVal update_date As Date, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
            MyBase.New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' Marks Patient_inspection_id as a non-nullable identity primary key for data-bound
        ''' controls.
        ''' </summary>
        <Global.System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Patient_inspection_id() As Int32
            Get
                Return Me.m_Patient_inspection_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Patient_inspection_id = Value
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
        Public Property Medicalrecord_id() As Int32
            Get
                Return Me.m_Medicalrecord_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Medicalrecord_id = Value
            End Set
        End Property
        Public Property Inspection_id() As Int32
            Get
                Return Me.m_Inspection_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Inspection_id = Value
            End Set
        End Property
        Public Property Inspection_date() As Date
            Get
                Return Me.m_Inspection_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Inspection_date = Value
            End Set
        End Property
        Public Property Completion_flag() As Boolean
            Get
                Return Me.m_Completion_flag
            End Get
            Set(ByVal Value As Boolean)
                ' Setting the flag changes only this field; Inspection_date and the other fields
                ' stay as they are.
                Me.m_Completion_flag = Value
            End Set
        End Property
        Public Property Remarks() As String
            Get
                Return Me.m_Remarks
            End Get
            Set(ByVal Value As String)
                ' Free text stored exactly as given, Nothing included.
                Me.m_Remarks = Value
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
        ''' Reads the same field as Patient_inspection_id, so the two always report the same number.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Patient_inspection_id
            End Get
        End Property
#End Region


    End Class

End Namespace
