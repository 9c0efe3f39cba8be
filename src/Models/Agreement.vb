Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region "書類管理"
    ''' <summary>
    ''' 書類のデータモデルを提供します
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Agreement : Inherits Common.Model

        ''' <summary>
        ''' Keeps New Agreement() available after the parameterized constructor is declared.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' The parameters follow the property order below.
        ''' </summary>
        Public Sub New(ByVal agreement_id As Integer, _
        ByVal description As String, _
        ByVal issue_date As Date, _
        ByVal file_id As Integer, _
        ByVal patient_id As Integer, _
        ByVal extra_path As String, _
        ByVal base_id As Integer, _
        ByVal create_date As Date, _
        ByVal create_user_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer, _
        ByVal data_state As Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' m_Agreement_id is the field PrimaryID returns, so the key property and PrimaryID read
        ''' the same value.
        ''' </summary>
        Private m_Agreement_id As Integer
        ''' <summary>
        ''' Primary key, identity and not nullable for data-bound designers. It is 0 until assigned.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Agreement_id() As Integer
            Get
                Return m_Agreement_id
            End Get
            Set(ByVal value As Integer)
                ' The identity flag on the attribute does not restrict this setter. Any Integer,
                ' including 0 or a negative value, is stored.
                m_Agreement_id = value
            End Set
        End Property

        Private m_Description As String
        ''' <summary>
        ''' Description is free text with no length check and defaults to Nothing.
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' Issue_date is a value type; unset reads as Date.MinValue, not Nothing.
        ''' </summary>
        Private m_Issue_date As Date
        Public Property Issue_date() As Date
            Get
                Return m_Issue_date
            End Get
            Set(ByVal value As Date)
                ' In VB, assigning Nothing here stores Date.MinValue, because Nothing converts to
                ' a value type's default.
                m_Issue_date = value
            End Set
        End Property

        ''' <summary>
        ''' File_id and Patient_id are Integers, so 0 is the only "no value" they can hold.
        ''' </summary>
        Private m_File_id As Integer
        Public Property File_id() As Integer
            Get
                Return m_File_id
            End Get
            Set(ByVal value As Integer)
                ' File_id is not related to Extra_path anywhere in this class. Both are stored
                ' side by side.
                m_File_id = value
            End Set
        End Property

        Private m_Patient_id As Integer
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        ''' <summary>
        ''' Extra_path is stored as given. Nothing here checks or normalizes it.
        ''' </summary>
        Private m_Extra_path As String
        Public Property Extra_path() As String
            Get
                Return m_Extra_path
            End Get
            Set(ByVal value As String)
                ' An unassigned Extra_path is Nothing, so string members called on it throw a
                ' NullReferenceException.
                m_Extra_path = value
            End Set
        End Property


        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                ' Base_id is an Integer, so 0 is both its default and a storable value.
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                ' Create_date and Update_date are not stamped automatically. The caller sets both,
                ' and each reads Date.MinValue until then.
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                ' Create_user_id and Update_user_id are plain Integers filled by the caller.
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                ' Data_state starts at the DataState enum's zero value and changes only through
                ' this setter.
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the keyed field. Keep it aligned with the DataObjectField attribute.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' This returns the field the Agreement_id setter writes, so assigning Agreement_id
                ' = 42 makes PrimaryID read 42.
                Return m_Agreement_id
            End Get
        End Property

    End Class
#End Region

End Namespace
