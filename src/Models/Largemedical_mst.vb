' Holds one row keyed by an Integer Largemedical_id, with a name, two String _kbn codes, four
' Decimal amounts, a start and end date, a Boolean User_flg, creation and update stamps and
' Data_state. Largemedical_id is both the field marked as key for data binding and the value
' PrimaryID returns, so the two stay in step through the single m_Largemedical_id field. Unlike
' most classes here it has no Base_id, and every property stores its value without checks.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable serializes all sixteen private fields by name, so renaming or retyping one
    ''' changes the serialized layout; DataObject exposes the class to data-source designers.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Largemedical_mst

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Largemedical_id As Integer
        ''' <summary>
        ''' A free String; nothing here keeps names unique or non-empty.
        ''' </summary>
        Private m_Largemedical_name As String
        ''' <summary>
        ''' Calc_kbn and Age_kbn are plain Strings, not enums, so nothing here restricts them to a
        ''' fixed set of values; any text, Nothing included, is accepted.
        ''' </summary>
        Private m_Calc_kbn As String
        Private m_Age_kbn As String
        ''' <summary>
        ''' The amounts are Decimal, so base-10 values are held exactly: 0.1 + 0.2 gives exactly
        ''' 0.3, where Double would give 0.30000000000000004.
        ''' </summary>
        Private m_Fixed_amount As Decimal
        Private m_Amount1 As Decimal
        Private m_Amount2 As Decimal
        ''' <summary>
        ''' Like the other amounts, unset it reads 0, which cannot be told apart from a real zero
        ''' amount.
        ''' </summary>
        Private m_Many_amount As Decimal
        ''' <summary>
        ''' Start_date and End_date are set independently and nothing in this class compares them;
        ''' an unset one holds Date.MinValue, which sorts before any real date.
        ''' </summary>
        Private m_Start_date As Date
        Private m_End_date As Date
        ''' <summary>
        ''' Boolean, so it reads False until set.
        ''' </summary>
        Private m_User_flg As Boolean
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Typed as Enums.DataState; holds that type's default until set.
        ''' </summary>
        Private m_Data_state As Enums.DataState

#End Region

#Region " Constructors "
        ''' <summary>
        ''' Creates a row with id 0, Nothing strings, zero amounts, Date.MinValue dates, User_flg
        ''' False and a default Data_state.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal largemedical_id As Integer, _
                       ByVal largemedical_name As String, _
                       ByVal calc_kbn As String, _
                       ByVal age_kbn As String, _
                       ByVal fixed_amount As Decimal, _
                       ByVal amount1 As Decimal, _
                       ByVal amount2 As Decimal, _
                       ByVal many_amount As Decimal, _
                       ByVal start_date As Date, _
                       ByVal end_date As Date, _
                       ByVal user_flg As Boolean, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Enums.DataState)

        End Sub
#End Region

#Region " Properties "
        'Structureが変わった場合は必ずここを確認してください
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Largemedical_id() As Integer
            Get
                ' The DataObjectField attribute above marks this as primary key and identity and
                ' not nullable for data-bound designers; an instance never given an id reads 0.
                Return m_Largemedical_id
            End Get
            Set(ByVal value As Integer)
                m_Largemedical_id = value
            End Set
        End Property

        Public Property Largemedical_name() As String
            Get
                Return m_Largemedical_name
            End Get
            Set(ByVal value As String)
                m_Largemedical_name = value
            End Set
        End Property

        Public Property Calc_kbn() As String
            Get
                Return m_Calc_kbn
            End Get
            Set(ByVal value As String)
                m_Calc_kbn = value
            End Set
        End Property

        Public Property Age_kbn() As String
            Get
                Return m_Age_kbn
            End Get
            Set(ByVal value As String)
                m_Age_kbn = value
            End Set
        End Property

        Public Property Fixed_amount() As Decimal
            Get
                Return m_Fixed_amount
            End Get
            Set(ByVal value As Decimal)
                m_Fixed_amount = value
            End Set
        End Property

        Public Property Amount1() As Decimal
            Get
                Return m_Amount1
            End Get
            Set(ByVal value As Decimal)
                m_Amount1 = value
            End Set
        End Property

        Public Property Amount2() As Decimal
            Get
                Return m_Amount2
            End Get
            Set(ByVal value As Decimal)
                m_Amount2 = value
            End Set
        End Property

        Public Property Many_amount() As Decimal
            Get
                Return m_Many_amount
            End Get
            Set(ByVal value As Decimal)
                m_Many_amount = value
            End Set
        End Property

        Public Property Start_date() As Date
            Get
                Return m_Start_date
            End Get
            Set(ByVal value As Date)
                m_Start_date = value
            End Set
        End Property

        Public Property End_date() As Date
            Get
                Return m_End_date
            End Get
            Set(ByVal value As Date)
                m_End_date = value
            End Set
        End Property

        Public Property User_flg() As Boolean
            Get
                Return m_User_flg
            End Get
            Set(ByVal value As Boolean)
                m_User_flg = value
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

        Public Property Data_state() As Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reads the same field as Largemedical_id, so setting that property also changes
                ' PrimaryID; for example setting Largemedical_id to 7 makes PrimaryID return 7.
                Return m_Largemedical_id
            End Get
        End Property

#End Region

    End Class
End Namespace
