' Stores one shift row identified by a Month string, a Data_id and a Staff_id. It holds 31
' numbered shift id slots plus the Base_id, audit and Data_state columns, as a Serializable
' FENDAZA.Common.Model. The three identifying properties each carry DataObjectField(True, True,
' False), while PrimaryID passes only Data_id to the base class. Every property is a direct field
' wrapper, and the slots are separate fields rather than a collection, so each one is reached by
' its own property name.
Namespace Models

''' <summary>
''' Staff_shiftクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Staff_shift
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Month
    ''' </summary>
    Private m_Month As String
    ''' <summary>
    ''' Data_id
    ''' </summary>
    Private m_Data_id As Int32
    ''' <summary>
    ''' Staff_id
    ''' </summary>
    Private m_Staff_id As Int32
    ''' <summary>
    ''' Shift_id_1
    ''' </summary>
    Private m_Shift_id_1 As Int32
    ''' <summary>
    ''' Shift_id_2
    ''' </summary>
    Private m_Shift_id_2 As Int32
    ''' <summary>
    ''' Shift_id_3
    ''' </summary>
    Private m_Shift_id_3 As Int32
    ''' <summary>
    ''' Shift_id_4
    ''' </summary>
    Private m_Shift_id_4 As Int32
    ''' <summary>
    ''' Shift_id_5
    ''' </summary>
    Private m_Shift_id_5 As Int32
    ''' <summary>
    ''' Shift_id_6
    ''' </summary>
    Private m_Shift_id_6 As Int32
    ''' <summary>
    ''' Shift_id_7
    ''' </summary>
    Private m_Shift_id_7 As Int32
    ''' <summary>
    ''' Shift_id_8
    ''' </summary>
    Private m_Shift_id_8 As Int32
    ''' <summary>
    ''' Shift_id_9
    ''' </summary>
    Private m_Shift_id_9 As Int32
    ''' <summary>
    ''' Shift_id_10
    ''' </summary>
    Private m_Shift_id_10 As Int32
    ''' <summary>
    ''' Shift_id_11
    ''' </summary>
    Private m_Shift_id_11 As Int32
    ''' <summary>
    ''' Shift_id_12
    ''' </summary>
    Private m_Shift_id_12 As Int32
    ''' <summary>
    ''' Shift_id_13
    ''' </summary>
    Private m_Shift_id_13 As Int32
    ''' <summary>
    ''' Shift_id_14
    ''' </summary>
    Private m_Shift_id_14 As Int32
    ''' <summary>
    ''' Shift_id_15
    ''' </summary>
    Private m_Shift_id_15 As Int32
    ''' <summary>
    ''' Shift_id_16
    ''' </summary>
    Private m_Shift_id_16 As Int32
    ''' <summary>
    ''' Shift_id_17
    ''' </summary>
    Private m_Shift_id_17 As Int32
    ''' <summary>
    ''' Shift_id_18
    ''' </summary>
    Private m_Shift_id_18 As Int32
    ''' <summary>
    ''' Shift_id_19
    ''' </summary>
    Private m_Shift_id_19 As Int32
    ''' <summary>
    ''' Shift_id_20
    ''' </summary>
    Private m_Shift_id_20 As Int32
    ''' <summary>
    ''' Shift_id_21
    ''' </summary>
    Private m_Shift_id_21 As Int32
    ''' <summary>
    ''' Shift_id_22
    ''' </summary>
    Private m_Shift_id_22 As Int32
    ''' <summary>
    ''' Shift_id_23
    ''' </summary>
    Private m_Shift_id_23 As Int32
    ''' <summary>
    ''' Shift_id_24
    ''' </summary>
    Private m_Shift_id_24 As Int32
    ''' <summary>
    ''' Shift_id_25
    ''' </summary>
    Private m_Shift_id_25 As Int32
    ''' <summary>
    ''' Shift_id_26
    ''' </summary>
    Private m_Shift_id_26 As Int32
    ''' <summary>
    ''' Shift_id_27
    ''' </summary>
    Private m_Shift_id_27 As Int32
    ''' <summary>
    ''' Shift_id_28
    ''' </summary>
    Private m_Shift_id_28 As Int32
    ''' <summary>
    ''' Shift_id_29
    ''' </summary>
    Private m_Shift_id_29 As Int32
    ''' <summary>
    ''' Shift_id_30
    ''' </summary>
    Private m_Shift_id_30 As Int32
    ''' <summary>
    ''' Shift_id_31
    ''' </summary>
    Private m_Shift_id_31 As Int32
    ''' <summary>
    ''' Base_id
    ''' </summary>
    Private m_Base_id As Int32
    ''' <summary>
    ''' Create_date
    ''' </summary>
    Private m_Create_date As DateTime
    ''' <summary>
    ''' Create_user_id
    ''' </summary>
    Private m_Create_user_id As Int32
    ''' <summary>
    ''' Update_date
    ''' </summary>
    Private m_Update_date As DateTime
    ''' <summary>
    ''' Update_user_id
    ''' </summary>
    Private m_Update_user_id As Int32
    ''' <summary>
    ''' Data_state
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region " プロパティ定義 "
    ''' <summary>
    ''' Month プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Month As String
        Get
            ' Month is a String, not a DateTime, so its format is whatever the caller supplies;
            ' nothing here parses it or relates it to the slots.
            Return m_Month
        End Get
        Set(ByVal Value As String)
            ' The setter accepts Nothing or an empty string; no format is imposed.
            m_Month = Value
        End Set
    End Property
    ''' <summary>
    ''' Data_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Data_id As Int32
        Get
            ' Also flagged as key, identity and non-nullable; of the three key properties, this is
            ' the one PrimaryID returns.
            Return m_Data_id
        End Get
        Set(ByVal Value As Int32)
            ' Changing Data_id changes what PrimaryID reports at once, because PrimaryID reads
            ' this same field.
            m_Data_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Staff_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Staff_id As Int32
        Get
            ' Third key property; an unset value reads 0, and no check ties it to a Staff object.
            Return m_Staff_id
        End Get
        Set(ByVal Value As Int32)
            m_Staff_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_1 プロパティ
    ''' </summary>
    Public Property Shift_id_1 As Int32
        Get
            ' First of 31 slots. Each is an independent Int32 that starts at 0, and nothing in the
            ' class checks a slot value against a shift list or against Month.
            Return m_Shift_id_1
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_1 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_2 プロパティ
    ''' </summary>
    Public Property Shift_id_2 As Int32
        Get
            ' Setting one slot never touches another, so clearing a row means assigning each of
            ' the 31 properties.
            Return m_Shift_id_2
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_3 プロパティ
    ''' </summary>
    Public Property Shift_id_3 As Int32
        Get
            ' An assigned 0 equals the default, so this class cannot tell a slot set to 0 from one
            ' that was never set.
            Return m_Shift_id_3
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_4 プロパティ
    ''' </summary>
    Public Property Shift_id_4 As Int32
        Get
            Return m_Shift_id_4
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_4 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_5 プロパティ
    ''' </summary>
    Public Property Shift_id_5 As Int32
        Get
            ' Code that needs slot n has to name the property, for instance through a Select Case
            ' over 1 to 31, or by building "Shift_id_" & n for reflection; n = 5 gives
            ' "Shift_id_5".
            Return m_Shift_id_5
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_5 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_6 プロパティ
    ''' </summary>
    Public Property Shift_id_6 As Int32
        Get
            Return m_Shift_id_6
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_6 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_7 プロパティ
    ''' </summary>
    Public Property Shift_id_7 As Int32
        Get
            Return m_Shift_id_7
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_7 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_8 プロパティ
    ''' </summary>
    Public Property Shift_id_8 As Int32
        Get
            Return m_Shift_id_8
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_8 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_9 プロパティ
    ''' </summary>
    Public Property Shift_id_9 As Int32
        Get
            Return m_Shift_id_9
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_9 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_10 プロパティ
    ''' </summary>
    Public Property Shift_id_10 As Int32
        Get
            ' From Shift_id_10 on, the suffix has two digits with no zero padding below, so a name
            ' built as "Shift_id_" & n matches every slot: slot 9 is "Shift_id_9" and slot 10 is
            ' "Shift_id_10".
            Return m_Shift_id_10
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_10 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_11 プロパティ
    ''' </summary>
    Public Property Shift_id_11 As Int32
        Get
            Return m_Shift_id_11
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_11 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_12 プロパティ
    ''' </summary>
    Public Property Shift_id_12 As Int32
        Get
            Return m_Shift_id_12
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_12 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_13 プロパティ
    ''' </summary>
    Public Property Shift_id_13 As Int32
        Get
            Return m_Shift_id_13
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_13 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_14 プロパティ
    ''' </summary>
    Public Property Shift_id_14 As Int32
        Get
            Return m_Shift_id_14
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_14 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_15 プロパティ
    ''' </summary>
    Public Property Shift_id_15 As Int32
        Get
            Return m_Shift_id_15
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_15 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_16 プロパティ
    ''' </summary>
    Public Property Shift_id_16 As Int32
        Get
            Return m_Shift_id_16
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_16 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_17 プロパティ
    ''' </summary>
    Public Property Shift_id_17 As Int32
        Get
            ' Values are stored exactly as given, so a negative id, or one that refers to no
            ' shift, is kept unchanged.
            Return m_Shift_id_17
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_17 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_18 プロパティ
    ''' </summary>
    Public Property Shift_id_18 As Int32
        Get
            Return m_Shift_id_18
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_18 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_19 プロパティ
    ''' </summary>
    Public Property Shift_id_19 As Int32
        Get
            Return m_Shift_id_19
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_19 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_20 プロパティ
    ''' </summary>
    Public Property Shift_id_20 As Int32
        Get
            Return m_Shift_id_20
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_20 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_21 プロパティ
    ''' </summary>
    Public Property Shift_id_21 As Int32
        Get
            Return m_Shift_id_21
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_21 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_22 プロパティ
    ''' </summary>
    Public Property Shift_id_22 As Int32
        Get
            Return m_Shift_id_22
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_22 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_23 プロパティ
    ''' </summary>
    Public Property Shift_id_23 As Int32
        Get
            Return m_Shift_id_23
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_23 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_24 プロパティ
    ''' </summary>
    Public Property Shift_id_24 As Int32
        Get
            Return m_Shift_id_24
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_24 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_25 プロパティ
    ''' </summary>
    Public Property Shift_id_25 As Int32
        Get
            Return m_Shift_id_25
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_25 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_26 プロパティ
    ''' </summary>
    Public Property Shift_id_26 As Int32
        Get
            Return m_Shift_id_26
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_26 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_27 プロパティ
    ''' </summary>
    Public Property Shift_id_27 As Int32
        Get
            Return m_Shift_id_27
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_27 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_28 プロパティ
    ''' </summary>
    Public Property Shift_id_28 As Int32
        Get
            Return m_Shift_id_28
        End Get
        Set(ByVal Value As Int32)
            ' Slots 28 to 31 exist on every object regardless of Month, so a row always carries
            ' all 31 values.
            m_Shift_id_28 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_29 プロパティ
    ''' </summary>
    Public Property Shift_id_29 As Int32
        Get
            Return m_Shift_id_29
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_29 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_30 プロパティ
    ''' </summary>
    Public Property Shift_id_30 As Int32
        Get
            Return m_Shift_id_30
        End Get
        Set(ByVal Value As Int32)
            m_Shift_id_30 = Value
        End Set
    End Property
    ''' <summary>
    ''' Shift_id_31 プロパティ
    ''' </summary>
    Public Property Shift_id_31 As Int32
        Get
            Return m_Shift_id_31
        End Get
        Set(ByVal Value As Int32)
            ' Last slot; there is no Shift_id_32, so any per-number loop stops at 31.
            m_Shift_id_31 = Value
        End Set
    End Property
    ''' <summary>
    ''' Base_id プロパティ
    ''' </summary>
    Public Property Base_id As Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Int32)
            ' Base_id is an unchecked Int32, 0 until assigned.
            m_Base_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_date プロパティ
    ''' </summary>
    Public Property Create_date As DateTime
        Get
            ' Create_date and Update_date default to DateTime.MinValue and are not stamped by the
            ' setters.
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_user_id プロパティ
    ''' </summary>
    Public Property Create_user_id As Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Create_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_date プロパティ
    ''' </summary>
    Public Property Update_date As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_user_id プロパティ
    ''' </summary>
    Public Property Update_user_id As Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Int32)
            ' Audit user ids are plain Int32 values with default 0, filled only by the caller.
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Data_state プロパティ
    ''' </summary>
    Public Property Data_state As FENDAZA.Common.Enums.DataState
        Get
            ' Holds the DataState enum value as assigned; changing a slot does not update it.
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property
    ''' <summary>
    ''' プライマリーキーインデックス値
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Returns only Data_id, although Month and Staff_id are also flagged as key
            ' properties. Callers of PrimaryID therefore see one integer out of the three-part
            ' key, and two rows sharing a Data_id report the same value.
            Return m_Data_id
        End Get
    End Property
#End Region

#Region "コンストラク処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes 39 positional arguments: month, data_id, the 31 slot values in order, then the base,
    ''' audit and state columns, each assigned through its setter. All 31 slot parameters are Int32,
    ''' so passing two slot values in the wrong order compiles and stores them in swapped
    ''' properties.
    ''' </summary>
    Public Sub New(ByVal month As String, ByVal data_id As Int32, ByVal shift_id_1 As Int32, ByVal shift_id_2 As Int32, ByVal shift_id_3 As Int32, ByVal shift_id_4 As Int32, ByVal shift_id_5 As Int32, ByVal shift_id_6 As Int32, ByVal shift_id_7 As Int32, ByVal shift_id_8 As Int32, ByVal shift_id_9 As Int32, ByVal shift_id_10 As Int32, ByVal shift_id_11 As Int32, ByVal shift_id_12 As Int32, ByVal shift_id_13 As Int32, ByVal shift_id_14 As Int32, ByVal shift_id_15 As Int32, ByVal shift_id_16 As Int32, ByVal shift_id_17 As Int32, ByVal shift_id_18 As Int32, ByVal shift_id_19 As Int32, ByVal shift_id_20 As Int32, ByVal shift_id_21 As Int32, ByVal shift_id_22 As Int32, ByVal shift_id_23 As Int32, ByVal shift_id_24 As Int32, ByVal shift_id_25 As Int32, ByVal shift_id_26 As Int32, ByVal shift_id_27 As Int32, ByVal shift_id_28 As Int32, ByVal shift_id_29 As Int32, ByVal shift_id_30 As Int32, ByVal shift_id_31 As Int32, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
        ' Month and Data_id are set first, ahead of the slots.
        Me.Month = month
        Me.Data_id = data_id
        ' Parameter shift_id_k lands in Shift_id_k for every k from 1 to 31; for example, the
        ' fourth slot argument, shift_id_4, goes to Shift_id_4.
        Me.Shift_id_1 = shift_id_1
        Me.Shift_id_2 = shift_id_2
        Me.Shift_id_3 = shift_id_3
        Me.Shift_id_4 = shift_id_4
        Me.Shift_id_5 = shift_id_5
        Me.Shift_id_6 = shift_id_6
        Me.Shift_id_7 = shift_id_7
        Me.Shift_id_8 = shift_id_8
        Me.Shift_id_9 = shift_id_9
        Me.Shift_id_10 = shift_id_10
        Me.Shift_id_11 = shift_id_11
        Me.Shift_id_12 = shift_id_12
        Me.Shift_id_13 = shift_id_13
        Me.Shift_id_14 = shift_id_14
        Me.Shift_id_15 = shift_id_15
        Me.Shift_id_16 = shift_id_16
        Me.Shift_id_17 = shift_id_17
        Me.Shift_id_18 = shift_id_18
        Me.Shift_id_19 = shift_id_19
        Me.Shift_id_20 = shift_id_20
        Me.Shift_id_21 = shift_id_21
        Me.Shift_id_22 = shift_id_22
        Me.Shift_id_23 = shift_id_23
        Me.Shift_id_24 = shift_id_24
        Me.Shift_id_25 = shift_id_25
        Me.Shift_id_26 = shift_id_26
        Me.Shift_id_27 = shift_id_27
        Me.Shift_id_28 = shift_id_28
        Me.Shift_id_29 = shift_id_29
        Me.Shift_id_30 = shift_id_30
        Me.Shift_id_31 = shift_id_31
        ' The base, audit and state columns follow the last slot, in the same order as their
        ' fields.
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' Data_state is assigned last and is not derived from any slot value.
        Me.Data_state = data_state
    End Sub

#End Region

End Class
End Namespace
