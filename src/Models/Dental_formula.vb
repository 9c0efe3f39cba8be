' Holds one dental formula record in memory: its own identifier, a patient identifier and
' examination date, thirty-two integer tooth values, six integer gum values, a free-text note for
' each of those two groups, doctor, hygienist and base identifiers, audit stamps and a data state.
' Each public property reads or writes its own private backing field directly, with no validation,
' conversion or change notification, so callers get back exactly what they stored. The class
' derives from Common.Model and meets its PrimaryID member by exposing the same field that
' Dental_formula_id uses. No call order is required: any property can be set or read at any time,
' and the Serializable attribute means every private field below takes part in serialization.
Imports Microsoft.VisualBasic
Imports System
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>
    ''' Represents the dental_formula table
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Dental_formula
        Inherits Common.Model

#Region "Member Variables"
        ''' <summary>
        ''' Backing field for both Dental_formula_id and the overriding PrimaryID property, so the
        ''' two always report the same value; it stays zero until a caller sets it.
        ''' </summary>
        Private m_Dental_formula_id As Integer
        ''' <summary>
        ''' Stored as a bare Integer with no reference check; when unset it is zero, so a zero value
        ''' cannot be told apart from an identifier that was never assigned.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' DateTime is a value type, so an unset examination date reads as DateTime.MinValue rather
        ''' than Nothing; code that persists this object must treat that value as "not given" if
        ''' that distinction matters.
        ''' </summary>
        Private m_Examination_date As DateTime
        ''' <summary>
        ''' First of thirty-two tooth fields, laid out in four runs of eight: 11 to 18, 21 to 28, 31
        ''' to 38 and 41 to 48. This class gives no meaning to the stored Integer, so any value,
        ''' including negatives, is kept as is.
        ''' </summary>
        Private m_Tooth_11 As Integer
        Private m_Tooth_12 As Integer
        Private m_Tooth_13 As Integer
        Private m_Tooth_14 As Integer
        Private m_Tooth_15 As Integer
        Private m_Tooth_16 As Integer
        Private m_Tooth_17 As Integer
        Private m_Tooth_18 As Integer
        ''' <summary>
        ''' Second run begins here; numbering jumps from 18 to 21, and there are no fields numbered
        ''' 19 or 20.
        ''' </summary>
        Private m_Tooth_21 As Integer
        Private m_Tooth_22 As Integer
        Private m_Tooth_23 As Integer
        Private m_Tooth_24 As Integer
        Private m_Tooth_25 As Integer
        Private m_Tooth_26 As Integer
        Private m_Tooth_27 As Integer
        Private m_Tooth_28 As Integer
        ''' <summary>
        ''' Third run of eight, 31 to 38.
        ''' </summary>
        Private m_Tooth_31 As Integer
        Private m_Tooth_32 As Integer
        Private m_Tooth_33 As Integer
        Private m_Tooth_34 As Integer
        Private m_Tooth_35 As Integer
        Private m_Tooth_36 As Integer
        Private m_Tooth_37 As Integer
        Private m_Tooth_38 As Integer
        ''' <summary>
        ''' Fourth run of eight, 41 to 48, closing the thirty-two tooth fields.
        ''' </summary>
        Private m_Tooth_41 As Integer
        Private m_Tooth_42 As Integer
        Private m_Tooth_43 As Integer
        Private m_Tooth_44 As Integer
        Private m_Tooth_45 As Integer
        Private m_Tooth_46 As Integer
        Private m_Tooth_47 As Integer
        Private m_Tooth_48 As Integer
        ''' <summary>
        ''' One free-text note covers all the tooth fields; as a String it defaults to Nothing
        ''' rather than an empty string, so readers should check for Nothing before calling string
        ''' members on it.
        ''' </summary>
        Private m_Tooth_comment As String
        ''' <summary>
        ''' Six gum fields follow. Four names carry two numbers (17_16, 26_27, 47_46, 36_37) and two
        ''' carry one (11, 31); each is still a single Integer, not one value per number in its
        ''' name.
        ''' </summary>
        Private m_Gum_17_16 As Integer
        Private m_Gum_11 As Integer
        Private m_Gum_26_27 As Integer
        Private m_Gum_47_46 As Integer
        Private m_Gum_31 As Integer
        Private m_Gum_36_37 As Integer
        ''' <summary>
        ''' Free-text note for the gum fields, kept apart from the tooth note; also Nothing until
        ''' assigned.
        ''' </summary>
        Private m_Gum_comment As String
        ''' <summary>
        ''' Doctor, hygienist and base identifiers are held as bare Integers; no lookup or existence
        ''' check happens in this class.
        ''' </summary>
        Private m_Doctor_id As Integer
        Private m_Hygienist_id As Integer
        Private m_Base_id As Integer
        ''' <summary>
        ''' Audit stamps as create and update date/user pairs. Nothing here fills them
        ''' automatically, so whichever code saves the record must set them; unset dates read as
        ''' DateTime.MinValue and unset user ids as zero.
        ''' </summary>
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Holds a value of Enums.DataState; when never assigned it holds whichever member has the
        ''' underlying value zero.
        ''' </summary>
        Private m_Data_state As Enums.DataState
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Initializes a new instance of <see cref="Dental_formula"/>.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Initializes a new instance of <see cref="Dental_formula"/>.
        ''' </summary>
        Public Sub New(ByVal dental_formula_id As Integer, ByVal patient_id As Integer, ByVal examination_date As DateTime, ByVal tooth_11 As Integer, ByVal tooth_12 As Integer, ByVal tooth_13 As Integer, ByVal tooth_14 As Integer, ByVal tooth_15 As Integer, ByVal tooth_16 As Integer, ByVal tooth_17 As Integer, ByVal tooth_18 As Integer, ByVal tooth_21 As Integer, ByVal tooth_22 As Integer, ByVal tooth_23 As Integer, ByVal tooth_24 As Integer, ByVal tooth_25 As Integer, ByVal tooth_26 As Integer, ByVal tooth_27 As Integer, ByVal tooth_28 As Integer, ByVal tooth_31 As Integer, ByVal tooth_32 As Integer, ByVal tooth_33 As Integer, ByVal tooth_34 As Integer, ByVal tooth_35 As Integer, ByVal tooth_36 As Integer, ByVal tooth_37 As Integer, ByVal tooth_38 As Integer, ByVal tooth_41 As Integer, ByVal tooth_42 As Integer, ByVal tooth_43 As Integer, ByVal tooth_44 As Integer, ByVal tooth_45 As Integer, ByVal tooth_46 As Integer, ByVal tooth_47 As Integer, ByVal tooth_48 As Integer, ByVal tooth_comment As String, ByVal gum_17_16 As Integer, ByVal gum_11 As Integer, ByVal gum_26_27 As Integer, ByVal gum_47_46 As Integer, ByVal gum_31 As Integer, ByVal gum_36_37 As Integer, ByVal gum_comment As String, ByVal doctor_id As Integer, ByVal hygienist_id As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)
        End Sub
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' DataObjectField(True, True, False) tells component-model data tools that this property
        ''' is the primary key, an identity column and not nullable. Binding tools may therefore
        ''' omit it from insert input and use it to locate the record for updates and deletes.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Dental_formula_id() As Integer
            Get
                Return m_Dental_formula_id
            End Get
            Set(ByVal Value As Integer)
                m_Dental_formula_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Each property from here on is a direct pass-through to its m_ field: the getter returns
        ''' the field and the setter overwrites it with no range check and no change event, so bound
        ''' controls are not told of changes made in code.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property
        ''' <summary>
        ''' The DateTime passes through unchanged, including its Kind and its time-of-day part; no
        ''' truncation to a date is done here.
        ''' </summary>
        Public Property Examination_date() As DateTime
            Get
                Return m_Examination_date
            End Get
            Set(ByVal Value As DateTime)
                m_Examination_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Tooth properties map one to one onto the backing fields; code that needs all thirty-two
        ''' must name each property, because no indexed or looped access is offered by this class.
        ''' </summary>
        Public Property Tooth_11() As Integer
            Get
                Return m_Tooth_11
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_11 = Value
            End Set
        End Property
        Public Property Tooth_12() As Integer
            Get
                Return m_Tooth_12
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_12 = Value
            End Set
        End Property
        Public Property Tooth_13() As Integer
            Get
                Return m_Tooth_13
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_13 = Value
            End Set
        End Property
        Public Property Tooth_14() As Integer
            Get
                Return m_Tooth_14
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_14 = Value
            End Set
        End Property
        Public Property Tooth_15() As Integer
            Get
                Return m_Tooth_15
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_15 = Value
            End Set
        End Property
        Public Property Tooth_16() As Integer
            Get
                Return m_Tooth_16
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_16 = Value
            End Set
        End Property
        Public Property Tooth_17() As Integer
            Get
                Return m_Tooth_17
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_17 = Value
            End Set
        End Property
        Public Property Tooth_18() As Integer
            Get
                Return m_Tooth_18
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_18 = Value
            End Set
        End Property
        Public Property Tooth_21() As Integer
            Get
                Return m_Tooth_21
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_21 = Value
            End Set
        End Property
        Public Property Tooth_22() As Integer
            Get
                Return m_Tooth_22
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_22 = Value
            End Set
        End Property
        Public Property Tooth_23() As Integer
            Get
                Return m_Tooth_23
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_23 = Value
            End Set
        End Property
        Public Property Tooth_24() As Integer
            Get
                Return m_Tooth_24
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_24 = Value
            End Set
        End Property
        Public Property Tooth_25() As Integer
            Get
                Return m_Tooth_25
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_25 = Value
            End Set
        End Property
        Public Property Tooth_26() As Integer
            Get
                Return m_Tooth_26
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_26 = Value
            End Set
        End Property
        Public Property Tooth_27() As Integer
            Get
                Return m_Tooth_27
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_27 = Value
            End Set
        End Property
        Public Property Tooth_28() As Integer
            Get
                Return m_Tooth_28
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_28 = Value
            End Set
        End Property
        Public Property Tooth_31() As Integer
            Get
                Return m_Tooth_31
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_31 = Value
            End Set
        End Property
        Public Property Tooth_32() As Integer
            Get
                Return m_Tooth_32
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_32 = Value
            End Set
        End Property
        Public Property Tooth_33() As Integer
            Get
                Return m_Tooth_33
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_33 = Value
            End Set
        End Property
        Public Property Tooth_34() As Integer
            Get
                Return m_Tooth_34
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_34 = Value
            End Set
        End Property
        Public Property Tooth_35() As Integer
            Get
                Return m_Tooth_35
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_35 = Value
            End Set
        End Property
        Public Property Tooth_36() As Integer
            Get
                Return m_Tooth_36
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_36 = Value
            End Set
        End Property
        Public Property Tooth_37() As Integer
            Get
                Return m_Tooth_37
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_37 = Value
            End Set
        End Property
        Public Property Tooth_38() As Integer
            Get
                Return m_Tooth_38
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_38 = Value
            End Set
        End Property
        Public Property Tooth_41() As Integer
            Get
                Return m_Tooth_41
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_41 = Value
            End Set
        End Property
        Public Property Tooth_42() As Integer
            Get
                Return m_Tooth_42
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_42 = Value
            End Set
        End Property
        Public Property Tooth_43() As Integer
            Get
                Return m_Tooth_43
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_43 = Value
            End Set
        End Property
        Public Property Tooth_44() As Integer
            Get
                Return m_Tooth_44
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_44 = Value
            End Set
        End Property
        Public Property Tooth_45() As Integer
            Get
                Return m_Tooth_45
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_45 = Value
            End Set
        End Property
        Public Property Tooth_46() As Integer
            Get
                Return m_Tooth_46
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_46 = Value
            End Set
        End Property
        Public Property Tooth_47() As Integer
            Get
                Return m_Tooth_47
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_47 = Value
            End Set
        End Property
        Public Property Tooth_48() As Integer
            Get
                Return m_Tooth_48
            End Get
            Set(ByVal Value As Integer)
                m_Tooth_48 = Value
            End Set
        End Property
        ''' <summary>
        ''' A Nothing value is accepted and stored as is; no trimming or length limit is applied.
        ''' </summary>
        Public Property Tooth_comment() As String
            Get
                Return m_Tooth_comment
            End Get
            Set(ByVal Value As String)
                m_Tooth_comment = Value
            End Set
        End Property
        ''' <summary>
        ''' Gum property names match their backing fields exactly, including the two-number names,
        ''' so data-binding by property name must use these spellings.
        ''' </summary>
        Public Property Gum_17_16() As Integer
            Get
                Return m_Gum_17_16
            End Get
            Set(ByVal Value As Integer)
                m_Gum_17_16 = Value
            End Set
        End Property
        Public Property Gum_11() As Integer
            Get
                Return m_Gum_11
            End Get
            Set(ByVal Value As Integer)
                m_Gum_11 = Value
            End Set
        End Property
        Public Property Gum_26_27() As Integer
            Get
                Return m_Gum_26_27
            End Get
            Set(ByVal Value As Integer)
                m_Gum_26_27 = Value
            End Set
        End Property
        Public Property Gum_47_46() As Integer
            Get
                Return m_Gum_47_46
            End Get
            Set(ByVal Value As Integer)
                m_Gum_47_46 = Value
            End Set
        End Property
        Public Property Gum_31() As Integer
            Get
                Return m_Gum_31
            End Get
            Set(ByVal Value As Integer)
                m_Gum_31 = Value
            End Set
        End Property
        Public Property Gum_36_37() As Integer
            Get
                Return m_Gum_36_37
            End Get
            Set(ByVal Value As Integer)
                m_Gum_36_37 = Value
            End Set
        End Property
        Public Property Gum_comment() As String
            Get
                Return m_Gum_comment
            End Get
            Set(ByVal Value As String)
                m_Gum_comment = Value
            End Set
        End Property
        ''' <summary>
        ''' Zero and negative identifiers are accepted alike; whether they refer to an existing
        ''' record is left to the caller.
        ''' </summary>
        Public Property Doctor_id() As Integer
            Get
                Return m_Doctor_id
            End Get
            Set(ByVal Value As Integer)
                m_Doctor_id = Value
            End Set
        End Property
        Public Property Hygienist_id() As Integer
            Get
                Return m_Hygienist_id
            End Get
            Set(ByVal Value As Integer)
                m_Hygienist_id = Value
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
        ''' <summary>
        ''' Create_date and the other stamp properties store whatever the caller passes; no
        ''' time-zone conversion or clock read happens here.
        ''' </summary>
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
        ''' Holds only the DataState the caller assigns; setting any other property does not change
        ''' it, so a modified field does not by itself mark the object as changed.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                m_Data_state = Value
            End Set
        End Property
        ''' <summary>
        ''' Overrides PrimaryID from Common.Model by returning m_Dental_formula_id, the same field
        ''' Dental_formula_id uses. For example, after Dental_formula_id is set to 42, PrimaryID
        ''' reads 42. It is read-only, so the identifier can only be changed through
        ''' Dental_formula_id.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Dental_formula_id
            End Get
        End Property
#End Region

    End Class
End Namespace
