' Holds one row of the facility standard table as a serializable model derived from the shared
' Model base class. A code, a name, creation and update audit columns and a data state each sit in
' a private field behind a plain get/set property with no validation. The code serves as the
' identity primary key both for data-binding tools and, through PrimaryID, for the base class.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' 施設標準テーブル（Facilities_standard）
    ''' </summary>
    <Serializable(),
     System.ComponentModel.DataObject()> _
    Public Class Facilities_standard
        Inherits FENDAZA.Common.Model


#Region "メンバ"

        ''' <summary>
        ''' Backs both Facilities_standard_code and PrimaryID, so they always stay equal.
        ''' </summary>
        Private m_Facilities_standard_code As Integer
        Private m_Facilities_standard_name As String
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region "プロパティ"

        ''' <summary>
        ''' Marked as primary key, identity and non-nullable for System.ComponentModel data-binding
        ''' tools.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Facilities_standard_code() As Integer
            Get
                Return m_Facilities_standard_code
            End Get
            Set(ByVal value As Integer)
                m_Facilities_standard_code = value
            End Set
        End Property

        ''' <summary>
        ''' The name is stored exactly as given, so it may be Nothing or empty.
        ''' </summary>
        Public Property Facilities_standard_name() As String
            Get
                Return m_Facilities_standard_name
            End Get
            Set(ByVal value As String)
                m_Facilities_standard_name = value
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

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Reports the facility standard code as the record key; it is read-only, so change it
        ''' through Facilities_standard_code.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Facilities_standard_code
            End Get
        End Property

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Leaves the code and user ids at 0, the dates at Date.MinValue, the name at Nothing and
        ''' Data_state at its zero value.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal facilities_standard_code As Integer, ByVal facilities_standard_name As String, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub

#End Region

    End Class

End Namespace
