' Defines two serializable record types: a named inspection order set and an entry that attaches
' an item code to such a set. The two are joined only by integers. An entry's
' Inspection_order_set_id holds the same number a set reports as its own id and PrimaryID, and a
' set's Parent_inspection_order_set_id holds another set's id number. No object references,
' collections or checks link them, so keeping those numbers consistent, and assigning Level to
' match the parent chain, is left to whatever code fills and saves these objects. Each class
' overrides PrimaryID from Model with its own id field.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums


Namespace Models
    ''' <summary>
    ''' Serializable requires every field to be of a serializable type; DataObject exposes the class
    ''' to design-time data-source tools.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Inspection_order_set
        Inherits Model


#Region " Declares "
        ''' <summary>
        ''' Stored exactly as assigned and never worked out from the parent chain here. A set whose
        ''' parent is 0 keeps whatever Level it is given.
        ''' </summary>
        Private m_Level As Integer
        Private m_Inspection_order_set_id As Integer
        ''' <summary>
        ''' Holds another set's id by number only. Nothing here checks that the number exists or
        ''' that it differs from this set's own id. The default is 0.
        ''' </summary>
        Private m_Parent_inspection_order_set_id As Integer
        Private m_Inspection_order_set_name As String
        ''' <summary>
        ''' A plain integer with no uniqueness or range rule here; two sets can hold the same value.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' Not nullable, so an unassigned expiry reads as DateTime.MinValue, which compares earlier
        ''' than any real date.
        ''' </summary>
        Private m_Expire_date As DateTime
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState

#End Region

#Region " Properties "
        Public Property Level() As Integer
            Get
                Return m_Level
            End Get
            Set(ByVal value As Integer)
                m_Level = value
            End Set
        End Property

        ''' <summary>
        ''' primaryKey = True, isIdentity = True, isNullable = False: binding tools see this as the
        ''' table's non-null identity key.
        ''' </summary>
        <DataObjectField(True, True, False)>
        Public Property Inspection_order_set_id() As Integer
            Get
                Return m_Inspection_order_set_id
            End Get
            Set(ByVal value As Integer)
                m_Inspection_order_set_id = value
            End Set
        End Property
        ''' <summary>
        ''' Setting this does not move or update any other object; only the stored number changes.
        ''' </summary>
        Public Property Parent_inspection_order_set_id() As Integer
            Get
                Return m_Parent_inspection_order_set_id
            End Get
            Set(ByVal value As Integer)
                m_Parent_inspection_order_set_id = value
            End Set
        End Property
        Public Property Inspection_order_set_name() As String
            Get
                Return m_Inspection_order_set_name
            End Get
            Set(ByVal value As String)
                m_Inspection_order_set_name = value
            End Set
        End Property
        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property
        Public Property Expire_date() As DateTime
            Get
                Return m_Expire_date
            End Get
            Set(ByVal value As DateTime)
                m_Expire_date = value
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
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As DateTime)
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
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As DateTime)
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
        ''' Reads m_Inspection_order_set_id directly, so it always matches the id property and is 0
        ''' until an id is assigned.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return m_Inspection_order_set_id
            End Get
        End Property
#End Region

#Region " Constructors "
        ''' <summary>
        ''' Every field keeps its language default: integers 0, the name Nothing, dates
        ''' DateTime.MinValue.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New( _
            ByVal level As Integer, _
            ByVal inspection_order_set_id As Integer, _
            ByVal parent_inspection_order_set_id As Integer, _
            ByVal inspection_order_set_name As String, _
            ByVal seq As Integer, _
            ByVal expire_date As DateTime, _
            ByVal base_id As Integer, _
            ByVal create_date As DateTime, _
            ByVal create_user_id As Integer, _
            ByVal update_date As DateTime, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' Kept in the same file as the set type and built the same way: field-backed properties with
    ''' an id exposed through PrimaryID.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Inspection_order_set_item
        Inherits Model

#Region " Declares "
        ''' <summary>
        ''' This entry's own key, separate from the set id it points to. Both default to 0.
        ''' </summary>
        Private m_Inspection_order_set_item_id As Integer
        ''' <summary>
        ''' Must equal the owning set's Inspection_order_set_id for the two to be matched. For
        ''' example, a set whose id is 12 is joined to every entry holding 12 here.
        ''' </summary>
        Private m_Inspection_order_set_id As Integer
        ''' <summary>
        ''' Nothing until assigned. No format or length rule is applied.
        ''' </summary>
        Private m_Item_code As String
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState
#End Region

#Region " Properties "
        ''' <summary>
        ''' Marks this id, not Inspection_order_set_id, as the non-null identity primary key for
        ''' binding tools.
        ''' </summary>
        <DataObjectField(True, True, False)>
        Public Property Inspection_order_set_item_id() As Integer
            Get
                Return m_Inspection_order_set_item_id
            End Get
            Set(ByVal value As Integer)
                m_Inspection_order_set_item_id = value
            End Set
        End Property
        Public Property Inspection_order_set_id() As Integer
            Get
                Return m_Inspection_order_set_id
            End Get
            Set(ByVal value As Integer)
                m_Inspection_order_set_id = value
            End Set
        End Property
        Public Property Item_code() As String
            Get
                Return m_Item_code
            End Get
            Set(ByVal value As String)
                m_Item_code = value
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
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As DateTime)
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
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As DateTime)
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
        ''' Returns the entry's own id, never the set id, so code that keys on PrimaryID sees each
        ''' entry separately.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return m_Inspection_order_set_item_id
            End Get
        End Property
#End Region

#Region " Constructors "
        ''' <summary>
        ''' Leaves both ids at 0, strings Nothing and dates DateTime.MinValue until the caller
        ''' assigns them.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New( _
            ByVal inspection_order_set_item_id As Integer, _
            ByVal inspection_order_set_id As Integer, _
            ByVal item_code As String, _
            ByVal base_id As Integer, _
            ByVal create_date As DateTime, _
            ByVal create_user_id As Integer, _
            ByVal update_date As DateTime, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)
        End Sub

#End Region

    End Class

End Namespace
