' Holds one Symptoms record as a plain data object. It carries a patient id, an examination month,
' a treating user id, a record kind and value, and the audit fields used across these models. Each
' property is a direct get/set over its own private field, with no validation or conversion.
' PrimaryID, the last property, returns Symptoms_id so code working through FENDAZA.Common.Model
' can key on it. Serializable and DataObject allow runtime serialization and designer data-source
' binding.
Imports System

Namespace Models
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Symptoms
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        ''' <summary>
        ''' Backing field for both Symptoms_id and PrimaryID. It is 0 until assigned.
        ''' </summary>
        Private m_Symptoms_id As Integer
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Stored as a String, not a DateTime, so no month format is checked or enforced here.
        ''' </summary>
        Private m_Examination_month As String
        Private m_Treatment_user_id As Integer
        ''' <summary>
        ''' Same name and String type as the field on Symptom_template, which lets matching values
        ''' be compared as plain strings.
        ''' </summary>
        Private m_Symptom_record_kbn As String
        Private m_Symptom_record_value As String
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Kept as an Integer rather than the DataState enum used by Tax, Stock_history and
        ''' Symptom_template. Code that mixes these models must convert between the two.
        ''' </summary>
        Private m_Data_state As Integer
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub
        Public Sub New( _
                  ByVal symptoms_id As Integer, _
                  ByVal patient_id As Integer, _
                  ByVal examination_month As String, _
                  ByVal treatment_user_id As Integer, _
                  ByVal symptom_record_kbn As String, _
                  ByVal symptom_record_value As String, _
                  ByVal base_id As Integer, _
                  ByVal create_date As DateTime, _
                  ByVal create_user_id As Integer, _
                  ByVal update_date As DateTime, _
                  ByVal update_user_id As Integer, _
                  ByVal data_state As Integer)
        End Sub
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' DataObjectField(True, True, False) declares Symptoms_id to data-binding tools as a
        ''' non-nullable identity primary key.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Symptoms_id() As Integer
            Get
                Return m_Symptoms_id
            End Get
            Set(ByVal Value As Integer)
                m_Symptoms_id = Value
            End Set
        End Property
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property
        Public Property Examination_month() As String
            Get
                Return m_Examination_month
            End Get
            Set(ByVal Value As String)
                m_Examination_month = Value
            End Set
        End Property
        Public Property Treatment_user_id() As Integer
            Get
                Return m_Treatment_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Treatment_user_id = Value
            End Set
        End Property
        Public Property Symptom_record_kbn() As String
            Get
                Return m_Symptom_record_kbn
            End Get
            Set(ByVal Value As String)
                m_Symptom_record_kbn = Value
            End Set
        End Property
        Public Property Symptom_record_value() As String
            Get
                Return m_Symptom_record_value
            End Get
            Set(ByVal Value As String)
                m_Symptom_record_value = Value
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
        ''' <summary>
        ''' Accepts any Integer. Nothing ties the value to the members of the DataState enum.
        ''' </summary>
        Public Property Data_state() As Integer
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Integer)
                m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' Read-only key accessor for the base class. It returns the same field as Symptoms_id, so
        ''' the two always agree.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Symptoms_id
            End Get
        End Property

#End Region
    End Class
End Namespace
