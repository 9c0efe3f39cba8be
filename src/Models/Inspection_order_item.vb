' Holds one record tying an item code to an inspection order, with a private field behind each
' read/write property and no checks in any setter. The id property is marked as the non-null
' identity primary key for data-binding tools. PrimaryID passes that same value to the Model base
' type, so code that only knows Model can still tell records apart. The audit dates, user ids,
' Base_id and Data_state are carried as plain values; nothing in this file sets or checks them.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' Serializable means every field must itself be serializable, so a new field needs a
    ''' serializable type or a NonSerialized mark. DataObject lets design-time data-source tools
    ''' offer this class for binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Inspection_order_item
        Inherits Model

#Region " Declares "
        ''' <summary>
        ''' Defaults to 0 until assigned, so a record that has not been saved reports 0 through both
        ''' the id property and PrimaryID.
        ''' </summary>
        Private m_Inspection_order_item_id As Integer
        Private m_Inspection_order_id As Integer
        ''' <summary>
        ''' A reference-type field, so it reads Nothing until set; callers that compare or trim it
        ''' must allow for that.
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
        ''' The arguments are primaryKey, isIdentity and isNullable, in that order. Binding tools
        ''' therefore treat this property as a non-null identity key.
        ''' </summary>
        <DataObjectField(True, True, False)>
        Public Property Inspection_order_item_id() As Integer
            Get
                Return m_Inspection_order_item_id
            End Get
            Set(ByVal value As Integer)
                m_Inspection_order_item_id = value
            End Set
        End Property
        Public Property Inspection_order_id() As Integer
            Get
                Return m_Inspection_order_id
            End Get
            Set(ByVal value As Integer)
                m_Inspection_order_id = value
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
        ''' Reads the same backing field as Inspection_order_item_id, so assigning the id also
        ''' changes PrimaryID. There is no second value to keep in sync.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return m_Inspection_order_item_id
            End Get
        End Property
#End Region

#Region " Constructors "
        ''' <summary>
        ''' Leaves every field at its language default: integers 0, Item_code Nothing, both dates
        ''' DateTime.MinValue, and Data_state the DataState member whose underlying value is 0.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New( _
            ByVal inspection_order_item_id As Integer, _
            ByVal inspection_order_id As Integer, _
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
