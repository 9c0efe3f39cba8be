Option Strict On
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable lets binary serialization write the private fields below by name, so renaming a
    ''' field breaks reading earlier serialized data.
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Account_layout
        Inherits Common.Model

#Region " フィールド "

        ''' <summary>
        ''' Like the other models, every field starts at its type's default. The key starts at 0,
        ''' every flag at False, the dates at Date.MinValue and Data_state at its 0 member.
        ''' </summary>
        Private m_Account_layout_id As Integer
        ''' <summary>
        ''' Starts as the enum member with value 0 until it is set.
        ''' </summary>
        Private m_Layout_kbn As Enums.AccountLayoutKbn
        ''' <summary>
        ''' There are thirty separate Boolean fields, not an array. A flag can only be reached
        ''' through its own numbered property, and there is no indexer by number. Adding a
        ''' thirty-first flag means adding a field, a property and a constructor parameter.
        ''' </summary>
        Private m_Item_show_flag1 As Boolean
        ''' <summary>
        ''' Flags 2 to 30 are stored just like flag 1. Each is independent, and none is derived from
        ''' Layout_kbn or from another flag.
        ''' </summary>
        Private m_Item_show_flag2 As Boolean
        Private m_Item_show_flag3 As Boolean
        Private m_Item_show_flag4 As Boolean
        Private m_Item_show_flag5 As Boolean
        Private m_Item_show_flag6 As Boolean
        Private m_Item_show_flag7 As Boolean
        Private m_Item_show_flag8 As Boolean
        Private m_Item_show_flag9 As Boolean
        ''' <summary>
        ''' From flag 10 on the names carry two digits. Sorting property names as strings therefore
        ''' puts Item_show_flag10 before Item_show_flag2, so code that lists the flags by name must
        ''' sort on the numeric suffix.
        ''' </summary>
        Private m_Item_show_flag10 As Boolean
        Private m_Item_show_flag11 As Boolean
        Private m_Item_show_flag12 As Boolean
        Private m_Item_show_flag13 As Boolean
        Private m_Item_show_flag14 As Boolean
        Private m_Item_show_flag15 As Boolean
        Private m_Item_show_flag16 As Boolean
        Private m_Item_show_flag17 As Boolean
        Private m_Item_show_flag18 As Boolean
        Private m_Item_show_flag19 As Boolean
        Private m_Item_show_flag20 As Boolean
        Private m_Item_show_flag21 As Boolean
        Private m_Item_show_flag22 As Boolean
        Private m_Item_show_flag23 As Boolean
        Private m_Item_show_flag24 As Boolean
        Private m_Item_show_flag25 As Boolean
        Private m_Item_show_flag26 As Boolean
        Private m_Item_show_flag27 As Boolean
        Private m_Item_show_flag28 As Boolean
        Private m_Item_show_flag29 As Boolean
        Private m_Item_show_flag30 As Boolean
        ''' <summary>
        ''' Base_id and the audit fields below are plain values. They have no defaults of their own
        ''' and are not stamped by this class.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' Create_date and Update_date stay at Date.MinValue until a caller sets them. Assigning
        ''' Nothing stores the same value.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Data_state is not touched by any flag setter. Turning a flag on or off leaves the state
        ''' as it was unless the caller updates it.
        ''' </summary>
        Private m_Data_state As Enums.DataState

#End Region

#Region " プロパティ "

        ''' <summary>
        ''' DataObjectField(True, True, False) tells data-binding tools that this property is the
        ''' primary key, an identity value, and not nullable.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Account_layout_id() As Integer
            Get
                ' Reading the key on a layout built with New() gives 0.
                Return m_Account_layout_id
            End Get
            Set(ByVal value As Integer)
                ' This setter also changes what PrimaryID reports, because both read
                ' m_Account_layout_id.
                m_Account_layout_id = value
            End Set
        End Property
        Public Property Layout_kbn() As Enums.AccountLayoutKbn
            Get
                ' A new layout reports the enum member whose value is 0.
                Return m_Layout_kbn
            End Get
            Set(ByVal value As Enums.AccountLayoutKbn)
                ' The setter does not check that the value is a defined member of
                ' Enums.AccountLayoutKbn. Changing it does not reset or reload any of the thirty
                ' flags.
                m_Layout_kbn = value
            End Set
        End Property
        ''' <summary>
        ''' Each flag setter stores the value as given. Setting one flag never changes another.
        ''' </summary>
        Public Property Item_show_flag1() As Boolean
            Get
                ' A layout built with New() reads False here, as do all the other flags. There is
                ' no bulk setter or array form, so copying a whole layout means copying all thirty
                ' properties one by one.
                Return m_Item_show_flag1
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag1 = value
            End Set
        End Property
        Public Property Item_show_flag2() As Boolean
            Get
                Return m_Item_show_flag2
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag2 = value
            End Set
        End Property
        Public Property Item_show_flag3() As Boolean
            Get
                Return m_Item_show_flag3
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag3 = value
            End Set
        End Property
        Public Property Item_show_flag4() As Boolean
            Get
                Return m_Item_show_flag4
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag4 = value
            End Set
        End Property
        Public Property Item_show_flag5() As Boolean
            Get
                Return m_Item_show_flag5
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag5 = value
            End Set
        End Property
        Public Property Item_show_flag6() As Boolean
            Get
                Return m_Item_show_flag6
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag6 = value
            End Set
        End Property
        Public Property Item_show_flag7() As Boolean
            Get
                Return m_Item_show_flag7
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag7 = value
            End Set
        End Property
        Public Property Item_show_flag8() As Boolean
            Get
                Return m_Item_show_flag8
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag8 = value
            End Set
        End Property
        Public Property Item_show_flag9() As Boolean
            Get
                Return m_Item_show_flag9
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag9 = value
            End Set
        End Property
        ''' <summary>
        ''' Flag 10 is the first two-digit name. The string-sort order noted on its field applies to
        ''' every property from here through flag 30.
        ''' </summary>
        Public Property Item_show_flag10() As Boolean
            Get
                Return m_Item_show_flag10
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag10 = value
            End Set
        End Property
        Public Property Item_show_flag11() As Boolean
            Get
                Return m_Item_show_flag11
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag11 = value
            End Set
        End Property
        Public Property Item_show_flag12() As Boolean
            Get
                Return m_Item_show_flag12
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag12 = value
            End Set
        End Property
        Public Property Item_show_flag13() As Boolean
            Get
                Return m_Item_show_flag13
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag13 = value
            End Set
        End Property
        Public Property Item_show_flag14() As Boolean
            Get
                Return m_Item_show_flag14
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag14 = value
            End Set
        End Property
        Public Property Item_show_flag15() As Boolean
            Get
                Return m_Item_show_flag15
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag15 = value
            End Set
        End Property
        Public Property Item_show_flag16() As Boolean
            Get
                Return m_Item_show_flag16
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag16 = value
            End Set
        End Property
        Public Property Item_show_flag17() As Boolean
            Get
                Return m_Item_show_flag17
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag17 = value
            End Set
        End Property
        Public Property Item_show_flag18() As Boolean
            Get
                Return m_Item_show_flag18
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag18 = value
            End Set
        End Property
        Public Property Item_show_flag19() As Boolean
            Get
                Return m_Item_show_flag19
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag19 = value
            End Set
        End Property
        Public Property Item_show_flag20() As Boolean
            Get
                Return m_Item_show_flag20
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag20 = value
            End Set
        End Property
        Public Property Item_show_flag21() As Boolean
            Get
                Return m_Item_show_flag21
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag21 = value
            End Set
        End Property
        Public Property Item_show_flag22() As Boolean
            Get
                Return m_Item_show_flag22
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag22 = value
            End Set
        End Property
        Public Property Item_show_flag23() As Boolean
            Get
                Return m_Item_show_flag23
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag23 = value
            End Set
        End Property
        Public Property Item_show_flag24() As Boolean
            Get
                Return m_Item_show_flag24
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag24 = value
            End Set
        End Property
        Public Property Item_show_flag25() As Boolean
            Get
                Return m_Item_show_flag25
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag25 = value
            End Set
        End Property
        Public Property Item_show_flag26() As Boolean
            Get
                Return m_Item_show_flag26
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag26 = value
            End Set
        End Property
        Public Property Item_show_flag27() As Boolean
            Get
                Return m_Item_show_flag27
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag27 = value
            End Set
        End Property
        Public Property Item_show_flag28() As Boolean
            Get
                Return m_Item_show_flag28
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag28 = value
            End Set
        End Property
        Public Property Item_show_flag29() As Boolean
            Get
                Return m_Item_show_flag29
            End Get
            Set(ByVal value As Boolean)
                m_Item_show_flag29 = value
            End Set
        End Property
        Public Property Item_show_flag30() As Boolean
            Get
                Return m_Item_show_flag30
            End Get
            Set(ByVal value As Boolean)
                ' Like the other twenty-nine flag setters, this one writes only its own field and
                ' changes nothing else on the record.
                m_Item_show_flag30 = value
            End Set
        End Property
        ''' <summary>
        ''' Base_id is not part of the key exposed by PrimaryID.
        ''' </summary>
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
                ' Setting Create_date does not touch Update_date or any flag.
                m_Create_date = value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                ' Create_user_id accepts any Integer, including 0 and negative values, with no
                ' check against any user list.
                m_Create_user_id = value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                ' Update_date is not set automatically when a flag changes. A caller must assign
                ' it.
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
                ' Setting Data_state changes only this field. Neither PrimaryID nor any flag reads
                ' it.
                m_Data_state = value
            End Set
        End Property

        ''' <summary>プライマリーキー</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns the same field as Account_layout_id. Code that handles the record only
                ' as a Common.Model gets this value as the key.
                Return m_Account_layout_id
            End Get
        End Property

#End Region

#Region " コンストラクタ "

        ''' <summary>
        ''' All thirty flags stay False, and Layout_kbn stays at its 0 member.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New( _
            ByVal account_layout_id As Integer, _
            ByVal layout_kbn As Enums.AccountLayoutKbn, _
            ByVal item_show_flag1 As Boolean, _
            ByVal item_show_flag2 As Boolean, _
            ByVal item_show_flag3 As Boolean, _
            ByVal item_show_flag4 As Boolean, _
            ByVal item_show_flag5 As Boolean, _
            ByVal item_show_flag6 As Boolean, _
            ByVal item_show_flag7 As Boolean, _
            ByVal item_show_flag8 As Boolean, _
            ByVal item_show_flag9 As Boolean, _
            ByVal item_show_flag10 As Boolean, _
            ByVal item_show_flag11 As Boolean, _
            ByVal item_show_flag12 As Boolean, _
            ByVal item_show_flag13 As Boolean, _
            ByVal item_show_flag14 As Boolean, _
            ByVal item_show_flag15 As Boolean, _
            ByVal item_show_flag16 As Boolean, _
            ByVal item_show_flag17 As Boolean, _
            ByVal item_show_flag18 As Boolean, _
            ByVal item_show_flag19 As Boolean, _
            ByVal item_show_flag20 As Boolean, _
            ByVal item_show_flag21 As Boolean, _
            ByVal item_show_flag22 As Boolean, _
            ByVal item_show_flag23 As Boolean, _
            ByVal item_show_flag24 As Boolean, _
            ByVal item_show_flag25 As Boolean, _
            ByVal item_show_flag26 As Boolean, _
            ByVal item_show_flag27 As Boolean, _
            ByVal item_show_flag28 As Boolean, _
            ByVal item_show_flag29 As Boolean, _
            ByVal item_show_flag30 As Boolean, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Enums.DataState _
            )

        End Sub

#End Region

    End Class
End Namespace
