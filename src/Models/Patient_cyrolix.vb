Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>
    ''' Serializable record of ten yes/no items for one patient, with audit fields and a record
    ''' state. All fields use types that serialize.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Patient_cyrolix : Inherits Model
        '患者ID
        Private m_Patient_cyrolix_id As Integer
        ''' <summary>
        ''' DataObjectField marks this property as the primary key, an identity column and not
        ''' nullable, for designers and data sources.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Patient_cyrolix_id() As Integer
            Get
                ' Returns the stored key. PrimaryID reads this same field, so both report 0 on a
                ' record that has not been given a key.
                Return Me.m_Patient_cyrolix_id
            End Get
            Set(ByVal value As Integer)
                ' Stored with no range check, so 0 and negative numbers are kept. PrimaryID has no
                ' setter of its own, which makes this setter the only way to change what PrimaryID
                ' reports.
                Me.m_Patient_cyrolix_id = value
            End Set
        End Property
        '患者ID
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Plain Integer with no link enforced to any patient record, so several records of this
        ''' class can carry the same value.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal value As Integer)
                ' Assigned as given. The default 0 is kept like any other number, so a caller
                ' cannot tell an unset link from a link to 0.
                Me.m_Patient_id = value
            End Set
        End Property
        '項目1
        Private m_Item_flag1 As Boolean
        ''' <summary>
        ''' Every item flag defaults to False, so a new record starts with all ten items off.
        ''' </summary>
        Public Property Item_flag1() As Boolean
            Get
                ' Each item flag has its own backing field, so reading or writing one never
                ' touches the other nine.
                Return Me.m_Item_flag1
            End Get
            Set(ByVal value As Boolean)
                ' Only assigns. No other field, such as Update_date or Data_state, changes when a
                ' flag changes, so the caller must update those itself.
                Me.m_Item_flag1 = value
            End Set
        End Property
        '項目2
        Private m_Item_flag2 As Boolean
        Public Property Item_flag2() As Boolean
            Get
                Return Me.m_Item_flag2
            End Get
            Set(ByVal value As Boolean)
                Me.m_Item_flag2 = value
            End Set
        End Property
        '項目3
        Private m_Item_flag3 As Boolean
        Public Property Item_flag3() As Boolean
            Get
                Return Me.m_Item_flag3
            End Get
            Set(ByVal value As Boolean)
                Me.m_Item_flag3 = value
            End Set
        End Property
        '項目4
        Private m_Item_flag4 As Boolean
        Public Property Item_flag4() As Boolean
            Get
                Return Me.m_Item_flag4
            End Get
            Set(ByVal value As Boolean)
                Me.m_Item_flag4 = value
            End Set
        End Property
        '項目5
        Private m_Item_flag5 As Boolean
        Public Property Item_flag5() As Boolean
            Get
                Return Me.m_Item_flag5
            End Get
            Set(ByVal value As Boolean)
                Me.m_Item_flag5 = value
            End Set
        End Property
        '項目6
        Private m_Item_flag6 As Boolean
        Public Property Item_flag6() As Boolean
            Get
                Return Me.m_Item_flag6
            End Get
            Set(ByVal value As Boolean)
                Me.m_Item_flag6 = value
            End Set
        End Property
        '項目7
        Private m_Item_flag7 As Boolean
        Public Property Item_flag7() As Boolean
            Get
                Return Me.m_Item_flag7
            End Get
            Set(ByVal value As Boolean)
                Me.m_Item_flag7 = value
            End Set
        End Property
        '項目8
        Private m_Item_flag8 As Boolean
        Public Property Item_flag8() As Boolean
            Get
                Return Me.m_Item_flag8
            End Get
            Set(ByVal value As Boolean)
                Me.m_Item_flag8 = value
            End Set
        End Property
        '項目9
        Private m_Item_flag9 As Boolean
        Public Property Item_flag9() As Boolean
            Get
                Return Me.m_Item_flag9
            End Get
            Set(ByVal value As Boolean)
                Me.m_Item_flag9 = value
            End Set
        End Property
        '項目10
        Private m_Item_flag10 As Boolean
        ''' <summary>
        ''' Last of the ten flags. A further item would need its own field and property in this same
        ''' pattern, because nothing here holds the items in a collection.
        ''' </summary>
        Public Property Item_flag10() As Boolean
            Get
                Return Me.m_Item_flag10
            End Get
            Set(ByVal value As Boolean)
                Me.m_Item_flag10 = value
            End Set
        End Property
        '基本情報ID
        Private m_Base_id As Integer
        ''' <summary>
        ''' Reads 0 until set.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal value As Integer)
                ' Stored without a range check, so 0 and negative values are kept.
                Me.m_Base_id = value
            End Set
        End Property
        '新規
        Private m_Create_date As Date
        ''' <summary>
        ''' Date.MinValue until set. Nothing in this class fills it in when a record is made, so the
        ''' caller has to supply it.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal value As Date)
                ' Accepts any Date, including one later than Update_date. The class never compares
                ' its dates.
                Me.m_Create_date = value
            End Set
        End Property
        '新規ユーザーID
        Private m_Create_user_id As Integer
        ''' <summary>
        ''' Integer, so a record whose creator was never recorded reads 0.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Create_user_id = value
            End Set
        End Property
        '更新
        Private m_Update_date As Date
        ''' <summary>
        ''' No other setter here touches this field, so changing a flag leaves Update_date as it was
        ''' unless the caller also sets it.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal value As Date)
                Me.m_Update_date = value
            End Set
        End Property
        '更新ユーザーID
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Like Create_user_id, this reads 0 until set and is never filled in by the class.
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Update_user_id = value
            End Set
        End Property
        'データステータス
        Private m_Data_state As Enums.DataState
        ''' <summary>
        ''' An unset state is the member of Enums.DataState whose numeric value is 0.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                ' VB lets any Integer be converted to an enum type, and this setter does not check
                ' that the value is a defined member of Enums.DataState, so an undefined number is
                ' stored as given.
                Me.m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves every flag False, IDs 0, dates at Date.MinValue and the state at 0.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal patient_cyrolix_id As Integer, _
        ByVal patient_id As Integer, _
        ByVal item_flag1 As Boolean, _
        ByVal item_flag2 As Boolean, _
        ByVal item_flag3 As Boolean, _
        ByVal item_flag4 As Boolean, _
        ByVal item_flag5 As Boolean, _
        ByVal item_flag6 As Boolean, _
        ByVal item_flag7 As Boolean, _
        ByVal item_flag8 As Boolean, _
        ByVal item_flag9 As Boolean, _
        ByVal item_flag10 As Boolean, _
        ByVal base_id As Integer, _
        ByVal create_date As Date, _
        ByVal create_user_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer, _
        ByVal data_state As Enums.DataState)

        End Sub

        ''' <summary>
        ''' Returns the same field as Patient_cyrolix_id, so the two always agree.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Overrides the base Model property, so code that handles records through Model
                ' gets this record's key without knowing the concrete class.
                Return Me.m_Patient_cyrolix_id
            End Get
        End Property

    End Class
End Namespace
