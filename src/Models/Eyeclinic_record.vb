' Holds one row of the anterior-segment examination record table as a serializable model built on
' the shared Model base class. Each column lives in a private field behind a get/set property that
' stores values exactly as given, with no validation or conversion, so data-binding code and
' callers read and write it directly. The record id is flagged for data-source tools as the
' identity primary key, and the base class also sees it through PrimaryID.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' 前眼部検査診療記録テーブル（Eyeclinic_record）
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Eyeclinic_record
        Inherits FENDAZA.Common.Model

#Region "メンバ"
        ''' <summary>
        ''' Backs both Eyeclinic_record_id and PrimaryID, so the two report the same value at all
        ''' times.
        ''' </summary>
        Private m_Eyeclinic_record_id As Integer
        Private m_Patient_id As Integer
        Private m_Medicalrecord_category_id As Integer
        ''' <summary>
        ''' Date fields hold Date.MinValue until assigned, so an unset examination date looks the
        ''' same as one deliberately set to that value.
        ''' </summary>
        Private m_Examination_date As Date
        ''' <summary>
        ''' Stays Nothing until set, and the property returns it unchanged, so readers must allow
        ''' for Nothing as well as an empty string.
        ''' </summary>
        Private m_Medicalrecord_data As String
        Private m_Medicalrecord_id As Integer
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Until assigned, this holds the DataState value whose underlying number is 0.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "プロパティ"

        ''' <summary>
        ''' DataObjectField(True, True, False) tells System.ComponentModel data-binding tools that
        ''' this property is the primary key, is an identity value, and is not nullable.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Eyeclinic_record_id() As Integer
            Get
                Return m_Eyeclinic_record_id
            End Get
            Set(ByVal value As Integer)
                m_Eyeclinic_record_id = value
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

        Public Property Medicalrecord_category_id() As Integer
            Get
                Return m_Medicalrecord_category_id
            End Get
            Set(ByVal value As Integer)
                m_Medicalrecord_category_id = value
            End Set
        End Property

        Public Property Examination_date() As Date
            Get
                Return m_Examination_date
            End Get
            Set(ByVal value As Date)
                m_Examination_date = value
            End Set
        End Property

        Public Property Medicalrecord_data() As String
            Get
                Return m_Medicalrecord_data
            End Get
            Set(ByVal value As String)
                m_Medicalrecord_data = value
            End Set
        End Property

        Public Property Medicalrecord_id() As Integer
            Get
                Return m_Medicalrecord_id
            End Get
            Set(ByVal value As Integer)
                m_Medicalrecord_id = value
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

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Overrides the base class key accessor by returning the same field as
        ''' Eyeclinic_record_id; it is read-only, so the key changes only through that property.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Eyeclinic_record_id
            End Get
        End Property

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Leaves every field at its type default: 0 for the integers, Date.MinValue for the dates,
        ''' Nothing for the string and the zero value for Data_state.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal eyeclinic_record_id As Integer, ByVal patient_id As Integer, ByVal medicalrecord_category_id As Integer, ByVal examination_date As Date, ByVal medicalrecord_data As String, ByVal medicalrecord_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub

#End Region

    End Class

End Namespace
