' Holds one point-history row as a serializable data object, with each private field exposed
' through a read/write property that stores and returns the value unchanged, with no validation or
' conversion. Point_history_id is marked for data-binding tools as the identity primary key, and
' it is also the value the PrimaryID override hands to the base Model class, so both read the same
' backing field. No member computes or checks one field against another, so amounts, dates and ids
' are only as consistent as the code that assigns them.
Imports FENDAZA.Common.Enums

Namespace Models

    <Serializable(), ComponentModel.DataObject()> _
    Public Class Point_history
        Inherits FENDAZA.Common.Model

#Region "Fields"

        ''' <summary>
        ''' Backing field read by both Point_history_id and PrimaryID, so the two report the same
        ''' key; it stays 0 until a setter assigns it.
        ''' </summary>
        Private m_Point_history_id As Integer
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Because this is typed as the imported PointKbn enum, a fresh instance holds that enum's
        ''' zero value, which may or may not be a named member.
        ''' </summary>
        Private m_Point_kbn As PointKbn
        Private m_Introduce_id As Integer
        ''' <summary>
        ''' Point_date is a Date, and the time of day is kept apart in Point_time as text.
        ''' </summary>
        Private m_Point_date As Date
        ''' <summary>
        ''' Point_time is a free-form String with no enforced format, and nothing joins it to
        ''' Point_date, so code that needs a full timestamp must parse this text itself.
        ''' </summary>
        Private m_Point_time As String
        Private m_Account_id As Integer
        ''' <summary>
        ''' The point amounts are Decimal, so values such as 0.1 plus 0.2 give exactly 0.3 with no
        ''' binary rounding; the setters accept any value, including zero and negatives.
        ''' </summary>
        Private m_Point_cash As Decimal
        Private m_Point_bank As Decimal
        Private m_Point_card As Decimal
        Private m_Point_introduce As Decimal
        Private m_Point_appropriation As Decimal
        Private m_Point_regulation As Decimal
        Private m_Point_birthmonth As Decimal
        ''' <summary>
        ''' Point_all is a stored field like the others and is not computed from the other Point_
        ''' amounts here, so it changes only when its own setter is called.
        ''' </summary>
        Private m_Point_all As Decimal
        ''' <summary>
        ''' Remarks starts as Nothing rather than text, so callers that read it should allow for a
        ''' null string.
        ''' </summary>
        Private m_Remarks As String
        Private m_Base_id As Integer
        ''' <summary>
        ''' The audit dates default to Date.MinValue until set, which compares earlier than any real
        ''' date.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Nothing in this class updates Data_state when another property changes, so any edit
        ''' tracking depends on callers setting it.
        ''' </summary>
        Private m_Data_state As DataState

#End Region

#Region "Properties"

        ''' <summary>
        ''' DataObjectField(True, True, False) tells data-source designers and binding tools that
        ''' this property is the primary key, an identity value and not nullable; no other property
        ''' in this class carries the attribute.
        ''' </summary>
        <ComponentModel.DataObjectField(True, True, False)> _
        Public Property Point_history_id() As Integer
            Get
                Return m_Point_history_id
            End Get
            Set(ByVal value As Integer)
                m_Point_history_id = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        Public Property Point_kbn() As PointKbn
            Get
                Return m_Point_kbn
            End Get
            Set(ByVal value As PointKbn)
                m_Point_kbn = value
            End Set
        End Property

        Public Property Introduce_id() As Integer
            Get
                Return m_Introduce_id
            End Get
            Set(ByVal value As Integer)
                m_Introduce_id = value
            End Set
        End Property

        Public Property Point_date() As Date
            Get
                Return m_Point_date
            End Get
            Set(ByVal value As Date)
                m_Point_date = value
            End Set
        End Property

        Public Property Point_time() As String
            Get
                Return m_Point_time
            End Get
            Set(ByVal value As String)
                m_Point_time = value
            End Set
        End Property

        Public Property Account_id() As Integer
            Get
                Return m_Account_id
            End Get
            Set(ByVal value As Integer)
                m_Account_id = value
            End Set
        End Property

        Public Property Point_cash() As Decimal
            Get
                Return m_Point_cash
            End Get
            Set(ByVal value As Decimal)
                m_Point_cash = value
            End Set
        End Property

        Public Property Point_bank() As Decimal
            Get
                Return m_Point_bank
            End Get
            Set(ByVal value As Decimal)
                m_Point_bank = value
            End Set
        End Property

        Public Property Point_card() As Decimal
            Get
                Return m_Point_card
            End Get
            Set(ByVal value As Decimal)
                m_Point_card = value
            End Set
        End Property

        Public Property Point_introduce() As Decimal
            Get
                Return m_Point_introduce
            End Get
            Set(ByVal value As Decimal)
                m_Point_introduce = value
            End Set
        End Property

        Public Property Point_appropriation() As Decimal
            Get
                Return m_Point_appropriation
            End Get
            Set(ByVal value As Decimal)
                m_Point_appropriation = value
            End Set
        End Property

        Public Property Point_regulation() As Decimal
            Get
                Return m_Point_regulation
            End Get
            Set(ByVal value As Decimal)
                m_Point_regulation = value
            End Set
        End Property

        Public Property Point_birthmonth() As Decimal
            Get
                Return m_Point_birthmonth
            End Get
            Set(ByVal value As Decimal)
                m_Point_birthmonth = value
            End Set
        End Property

        Public Property Point_all() As Decimal
            Get
                Return m_Point_all
            End Get
            Set(ByVal value As Decimal)
                m_Point_all = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                m_Remarks = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Satisfies the base Model's key by reading m_Point_history_id directly, so an instance
        ''' not yet given an id reports 0.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Point_history_id
            End Get
        End Property

#End Region

#Region "Constractor"

        ''' <summary>
        ''' Leaves every field at its type default: 0 for the Integer and Decimal fields, Nothing
        ''' for the strings, Date.MinValue for the dates and the zero value for each enum.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New( _
                ByVal point_history_id As Integer, _
                ByVal patient_id As Integer, _
                ByVal point_kbn As PointKbn, _
                ByVal introduce_id As Integer, _
                ByVal point_date As Date, _
                ByVal point_time As String, _
                ByVal account_id As Integer, _
                ByVal point_cash As Decimal, _
                ByVal point_bank As Decimal, _
                ByVal point_card As Decimal, _
                ByVal point_introduce As Decimal, _
                ByVal point_appropriation As Decimal, _
                ByVal point_regulation As Decimal, _
                ByVal point_birthmonth As Decimal, _
                ByVal point_all As Decimal, _
                ByVal remarks As String, _
                ByVal base_id As Integer, _
                ByVal create_date As Date, _
                ByVal create_user_id As Integer, _
                ByVal update_date As Date, _
                ByVal update_user_id As Integer, _
                ByVal data_state As DataState _
                )

        End Sub

#End Region

    End Class

End Namespace
