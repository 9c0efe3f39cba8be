Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' The class is marked Serializable, so any field added must itself be serializable. The
    ''' current fields are all String, Integer, DateTime or the DataState enum.
    ''' </summary>
    <Serializable()> _
 <System.ComponentModel.DataObject()> _
    Public Class Supporting_master
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        ''' <summary>
        ''' Henkou_kbn, Henkou_date and Haishi_date are Strings, while Start_date and End_date are
        ''' DateTime. This class neither parses nor checks the string dates.
        ''' </summary>
        Private m_Henkou_kbn As String
        ''' <summary>
        ''' Master_code is a String, so leading zeros and letters are kept exactly as given. Its
        ''' property carries one of the two DataObjectField key flags.
        ''' </summary>
        Private m_Master_code As String
        ''' <summary>
        ''' Master_name is stored as given. Nothing in this class trims it or checks its length.
        ''' </summary>
        Private m_Master_name As String
        ''' <summary>
        ''' Each Inclusive_unitN goes with the Inclusive_groupN of the same number. The three pairs
        ''' are separate fields with no array behind them, so a fourth pair needs a new field, a new
        ''' property and a new constructor parameter.
        ''' </summary>
        Private m_Inclusive_unit1 As Integer
        ''' <summary>
        ''' Inclusive_group1 stays Nothing until it is set, while its paired Inclusive_unit1 reads
        ''' 0. An unset pair therefore looks like unit 0 with no group.
        ''' </summary>
        Private m_Inclusive_group1 As String
        ''' <summary>
        ''' The second pair follows the same pattern: the unit reads 0 and the group reads Nothing
        ''' until set.
        ''' </summary>
        Private m_Inclusive_unit2 As Integer
        Private m_Inclusive_group2 As String
        ''' <summary>
        ''' The third pair is the last. Code that walks the pairs has to name all three sets of
        ''' properties explicitly, because there is no collection to loop over.
        ''' </summary>
        Private m_Inclusive_unit3 As Integer
        Private m_Inclusive_group3 As String
        ''' <summary>
        ''' Revolt_oneday, Revolt_month, Revolt_synchro and Revolt_week are all String and stay
        ''' Nothing until set. A reader has to tell Nothing apart from an empty string itself.
        ''' </summary>
        Private m_Revolt_oneday As String
        Private m_Revolt_month As String
        Private m_Revolt_synchro As String
        Private m_Revolt_week As String
        ''' <summary>
        ''' The numbering of the Revolt_other fields does not follow their type. Numbers 1, 2, 4 and
        ''' 6 are String and numbers 3 and 5 are Integer, so check each field's type before moving
        ''' values between them.
        ''' </summary>
        Private m_Revolt_other1 As String
        Private m_Revolt_other2 As String
        ''' <summary>
        ''' Revolt_other3 and Revolt_other5 are Integer, while every other Revolt_ field is String.
        ''' An unset Integer reads as 0, not Nothing.
        ''' </summary>
        Private m_Revolt_other3 As Integer
        ''' <summary>
        ''' Revolt_other4 sits between the two Integer fields but is a String, so it stays Nothing
        ''' until set rather than reading 0.
        ''' </summary>
        Private m_Revolt_other4 As String
        Private m_Revolt_other5 As Integer
        ''' <summary>
        ''' Revolt_other6, the last of the Revolt_ group, is a String.
        ''' </summary>
        Private m_Revolt_other6 As String
        ''' <summary>
        ''' Hosp is a String with no format or length check in this class.
        ''' </summary>
        Private m_Hosp As String
        ''' <summary>
        ''' Calculate_limit is held as text, not a number. Any arithmetic on it needs a conversion
        ''' by the caller, and that conversion can fail on text that is not numeric.
        ''' </summary>
        Private m_Calculate_limit As String
        ''' <summary>
        ''' Other1 to Other4 are four free String fields with no rules attached in this class.
        ''' </summary>
        Private m_Other1 As String
        Private m_Other2 As String
        Private m_Other3 As String
        Private m_Other4 As String
        ''' <summary>
        ''' Henkou_date and Haishi_date stay Nothing until set. Comparing them as dates needs
        ''' parsing. A plain string compare only matches date order when both values use the same
        ''' fixed-width layout.
        ''' </summary>
        Private m_Henkou_date As String
        Private m_Haishi_date As String
        ''' <summary>
        ''' Start_date and End_date read DateTime.MinValue until they are set.
        ''' </summary>
        Private m_Start_date As DateTime
        ''' <summary>
        ''' End_date is not checked against Start_date, so a record can hold an End_date earlier
        ''' than its Start_date.
        ''' </summary>
        Private m_End_date As DateTime
        ''' <summary>
        ''' Create_date and Update_date read DateTime.MinValue until set. Nothing in this class
        ''' stamps them with the current time.
        ''' </summary>
        Private m_Create_date As DateTime
        ''' <summary>
        ''' Create_user_id and Update_user_id read 0 until set. Here that default cannot be told
        ''' apart from a real id of 0.
        ''' </summary>
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Data_state reads as the DataState value backed by 0 until set, because an enum field
        ''' defaults to zero.
        ''' </summary>
        Private m_Data_state As DataState
#End Region

#Region " Constructors "
        ''' <summary>
        ''' The parameterless constructor leaves every field at its type default: Nothing for
        ''' String, 0 for Integer and DateTime.MinValue for DateTime.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The parameters follow the field declaration order one for one, so positional callers
        ''' depend on that order staying the same.
        ''' </summary>
        Public Sub New( _
                ByVal henkou_kbn As String, _
                ByVal master_code As String, _
                ByVal master_name As String, _
                ByVal inclusive_unit1 As Integer, _
                ByVal inclusive_group1 As String, _
                ByVal inclusive_unit2 As Integer, _
                ByVal inclusive_group2 As String, _
                ByVal inclusive_unit3 As Integer, _
                ByVal inclusive_group3 As String, _
                ByVal revolt_oneday As String, _
                ByVal revolt_month As String, _
                ByVal revolt_synchro As String, _
                ByVal revolt_week As String, _
                ByVal revolt_other1 As String, _
                ByVal revolt_other2 As String, _
                ByVal revolt_other3 As Integer, _
                ByVal revolt_other4 As String, _
                ByVal revolt_other5 As Integer, _
                ByVal revolt_other6 As String, _
                ByVal hosp As String, _
                ByVal calculate_limit As String, _
                ByVal other1 As String, _
                ByVal other2 As String, _
                ByVal other3 As String, _
                ByVal other4 As String, _
                ByVal henkou_date As String, _
                ByVal haishi_date As String, _
                ByVal start_date As Date, _
                ByVal end_date As Date, _
                ByVal create_date As DateTime, _
                ByVal create_user_id As Integer, _
                ByVal update_date As DateTime, _
                ByVal update_user_id As Integer, _
                ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Unlike most models here, this record has no single Integer key. Any shared code that
        ''' reads PrimaryID on a Model must never be given a Supporting_master.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reading PrimaryID on this class always raises this Exception, with no value
                ' returned.
                Throw New Exception("このクラスでは、このメソッドは無効です。")
            End Get
        End Property
        ''' <summary>
        ''' Henkou_kbn is a plain pass-through. The getter returns the field, and the setter stores
        ''' whatever it receives, Nothing included.
        ''' </summary>
        Public Property Henkou_kbn() As String
            Get
                Return m_Henkou_kbn
            End Get
            Set(ByVal Value As String)
                m_Henkou_kbn = Value
            End Set
        End Property
        ''' <summary>
        ''' Master_code is one of two properties carrying the primary-key flag; Start_date is the
        ''' other.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Master_code() As String
            Get
                Return m_Master_code
            End Get
            Set(ByVal Value As String)
                ' The setter does not trim or check Master_code. A new value changes the key that
                ' data tools see at once, and no copy of the old value is kept.
                m_Master_code = Value
            End Set
        End Property
        Public Property Master_name() As String
            Get
                Return m_Master_name
            End Get
            Set(ByVal Value As String)
                m_Master_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Inclusive_unit1 accepts any Integer, including zero and negatives. No range is enforced.
        ''' </summary>
        Public Property Inclusive_unit1() As Integer
            Get
                Return m_Inclusive_unit1
            End Get
            Set(ByVal Value As Integer)
                m_Inclusive_unit1 = Value
            End Set
        End Property
        ''' <summary>
        ''' A group can be set without its unit, or a unit without its group. The class does not
        ''' keep a pair consistent.
        ''' </summary>
        Public Property Inclusive_group1() As String
            Get
                Return m_Inclusive_group1
            End Get
            Set(ByVal Value As String)
                m_Inclusive_group1 = Value
            End Set
        End Property
        Public Property Inclusive_unit2() As Integer
            Get
                Return m_Inclusive_unit2
            End Get
            Set(ByVal Value As Integer)
                m_Inclusive_unit2 = Value
            End Set
        End Property
        Public Property Inclusive_group2() As String
            Get
                Return m_Inclusive_group2
            End Get
            Set(ByVal Value As String)
                m_Inclusive_group2 = Value
            End Set
        End Property
        Public Property Inclusive_unit3() As Integer
            Get
                Return m_Inclusive_unit3
            End Get
            Set(ByVal Value As Integer)
                m_Inclusive_unit3 = Value
            End Set
        End Property
        Public Property Inclusive_group3() As String
            Get
                Return m_Inclusive_group3
            End Get
            Set(ByVal Value As String)
                m_Inclusive_group3 = Value
            End Set
        End Property
        ''' <summary>
        ''' Each Revolt_ property is a plain get and set with no link to the others. Setting one
        ''' never changes another.
        ''' </summary>
        Public Property Revolt_oneday() As String
            Get
                Return m_Revolt_oneday
            End Get
            Set(ByVal Value As String)
                m_Revolt_oneday = Value
            End Set
        End Property
        Public Property Revolt_month() As String
            Get
                Return m_Revolt_month
            End Get
            Set(ByVal Value As String)
                m_Revolt_month = Value
            End Set
        End Property
        Public Property Revolt_synchro() As String
            Get
                Return m_Revolt_synchro
            End Get
            Set(ByVal Value As String)
                m_Revolt_synchro = Value
            End Set
        End Property
        Public Property Revolt_week() As String
            Get
                Return m_Revolt_week
            End Get
            Set(ByVal Value As String)
                m_Revolt_week = Value
            End Set
        End Property
        Public Property Revolt_other1() As String
            Get
                Return m_Revolt_other1
            End Get
            Set(ByVal Value As String)
                m_Revolt_other1 = Value
            End Set
        End Property
        Public Property Revolt_other2() As String
            Get
                Return m_Revolt_other2
            End Get
            Set(ByVal Value As String)
                m_Revolt_other2 = Value
            End Set
        End Property
        ''' <summary>
        ''' Revolt_other3 returns an Integer while its neighbours Revolt_other2 and Revolt_other4
        ''' return String. Code that copies the Revolt_other values by name must handle both types.
        ''' </summary>
        Public Property Revolt_other3() As Integer
            Get
                Return m_Revolt_other3
            End Get
            Set(ByVal Value As Integer)
                m_Revolt_other3 = Value
            End Set
        End Property
        Public Property Revolt_other4() As String
            Get
                Return m_Revolt_other4
            End Get
            Set(ByVal Value As String)
                m_Revolt_other4 = Value
            End Set
        End Property
        ''' <summary>
        ''' Revolt_other5 returns 0 when unset, in the same way as Revolt_other3.
        ''' </summary>
        Public Property Revolt_other5() As Integer
            Get
                Return m_Revolt_other5
            End Get
            Set(ByVal Value As Integer)
                m_Revolt_other5 = Value
            End Set
        End Property
        Public Property Revolt_other6() As String
            Get
                Return m_Revolt_other6
            End Get
            Set(ByVal Value As String)
                m_Revolt_other6 = Value
            End Set
        End Property
        Public Property Hosp() As String
            Get
                Return m_Hosp
            End Get
            Set(ByVal Value As String)
                m_Hosp = Value
            End Set
        End Property
        ''' <summary>
        ''' Calculate_limit returns the raw String. For example, a stored "10" comes back as the
        ''' text "10", not the number 10.
        ''' </summary>
        Public Property Calculate_limit() As String
            Get
                Return m_Calculate_limit
            End Get
            Set(ByVal Value As String)
                m_Calculate_limit = Value
            End Set
        End Property
        Public Property Other1() As String
            Get
                Return m_Other1
            End Get
            Set(ByVal Value As String)
                m_Other1 = Value
            End Set
        End Property
        Public Property Other2() As String
            Get
                Return m_Other2
            End Get
            Set(ByVal Value As String)
                m_Other2 = Value
            End Set
        End Property
        Public Property Other3() As String
            Get
                Return m_Other3
            End Get
            Set(ByVal Value As String)
                m_Other3 = Value
            End Set
        End Property
        Public Property Other4() As String
            Get
                Return m_Other4
            End Get
            Set(ByVal Value As String)
                m_Other4 = Value
            End Set
        End Property
        ''' <summary>
        ''' Henkou_date accepts any String. Text that is not a date is stored as readily as a real
        ''' date string.
        ''' </summary>
        Public Property Henkou_date() As String
            Get
                Return m_Henkou_date
            End Get
            Set(ByVal Value As String)
                m_Henkou_date = Value
            End Set
        End Property
        Public Property Haishi_date() As String
            Get
                Return m_Haishi_date
            End Get
            Set(ByVal Value As String)
                m_Haishi_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Because Start_date also carries the key attribute, tools that read DataObjectField see a
        ''' two-part key of Master_code and Start_date.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Start_date() As DateTime
            Get
                Return m_Start_date
            End Get
            Set(ByVal Value As DateTime)
                ' The setter accepts any DateTime, including MinValue and any time of day. Because
                ' DateTime equality includes the time part, two values on the same day with
                ' different times are different key values.
                m_Start_date = Value
            End Set
        End Property
        ''' <summary>
        ''' End_date has no key attribute, so only Start_date of the two dates is part of the key.
        ''' </summary>
        Public Property End_date() As DateTime
            Get
                ' End_date returns DateTime.MinValue for a record whose end was never set. Callers
                ' must not read that value as a real end date.
                Return m_End_date
            End Get
            Set(ByVal Value As DateTime)
                m_End_date = Value
            End Set
        End Property
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As DateTime)
                ' Audit values reach this class only through these setters. No method here fills
                ' them in.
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
        ''' Data_state is publicly settable, so any caller can change it. The class applies no
        ''' checks or rules on which state can follow which.
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                m_Data_state = Value
            End Set
        End Property

#End Region
    End Class
End Namespace
