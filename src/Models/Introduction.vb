' Carries one Introduction record as twenty-five private fields, each behind a read/write property
' that stores and returns the value without checks. The record holds a patient reference, a
' recipient institution id plus a separately stored institution name, a postal address, a doctor
' name with a Name_title_kbn enum, and a run of free-text fields. Introduction_template below
' declares the same text and address fields, but nothing here copies values between the two
' classes. PrimaryID returns Introduction_id, and properties may be set in any order.
Option Explicit On
Option Strict On

Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 紹介状(Introduction)モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Introduction
        Inherits Model

#Region "フィールド"

        Private m_Introduction_id As Integer
        ''' <summary>
        ''' Named Patient_id, unlike the Patient_no field in the interview classes; any Integer is
        ''' accepted.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Created_date is a separate field from m_Create_date; both start at Date.MinValue, and
        ''' neither property reads or writes the other.
        ''' </summary>
        Private m_Created_date As Date
        ''' <summary>
        ''' The institution id and m_Institution_name are stored independently, so changing one does
        ''' not update the other.
        ''' </summary>
        Private m_Institution_id As Integer
        ''' <summary>
        ''' A String, so leading zeros and separators are kept as assigned; no format is checked.
        ''' </summary>
        Private m_Zipcode As String
        Private m_Address1 As String
        Private m_Address2 As String
        Private m_Doctor As String
        ''' <summary>
        ''' Defaults to the 0-valued member of Enums.NameTitle; an Integer must be converted
        ''' explicitly under Option Strict.
        ''' </summary>
        Private m_Name_title_kbn As Enums.NameTitle
        ''' <summary>
        ''' Every free-text field from here to m_Institution_name starts as Nothing and is stored
        ''' with no trimming or length limit.
        ''' </summary>
        Private m_Diseasename As String
        Private m_Introduction_goal As String
        Private m_Anamnesis As String
        Private m_Condition As String
        Private m_Meidcal As String
        Private m_Drug_now As String
        Private m_Remarks As String
        Private m_Services As String
        Private m_Content As String
        Private m_Institution_name As String
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Leaves every field at its type default, so all text fields are Nothing and both
        ''' Created_date and Create_date are Date.MinValue.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal introduction_id As Integer, ByVal patient_id As Integer, ByVal created_date As Date, ByVal institution_id As Integer, ByVal zipcode As String, ByVal address1 As String, ByVal address2 As String, ByVal doctor As String, ByVal name_title_kbn As Enums.NameTitle, ByVal diseasename As String, ByVal introduction_goal As String, ByVal anamnesis As String, ByVal condition As String, ByVal meidcal As String, ByVal drug_now As String, ByVal remarks As String, ByVal services As String, ByVal content As String, ByVal institution_name As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#End Region

#Region "モデル プロパティ"

        ''' <summary>
        ''' primaryKey True, isIdentity True, isNullable False, marking Introduction_id as the
        ''' identity key for data-binding tools.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)>
        Public Property Introduction_id() As Integer
            Get
                Return m_Introduction_id
            End Get
            Set(ByVal value As Integer)
                m_Introduction_id = value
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

        ''' <summary>
        ''' Reads and writes only m_Created_date; use Create_date for the other date field.
        ''' </summary>
        Public Property Created_date() As Date
            Get
                Return m_Created_date
            End Get
            Set(ByVal value As Date)
                m_Created_date = value
            End Set
        End Property

        Public Property Institution_id() As Integer
            Get
                Return m_Institution_id
            End Get
            Set(ByVal value As Integer)
                m_Institution_id = value
            End Set
        End Property

        Public Property Zipcode() As String
            Get
                Return m_Zipcode
            End Get
            Set(ByVal value As String)
                m_Zipcode = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return m_Address1
            End Get
            Set(ByVal value As String)
                m_Address1 = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return m_Address2
            End Get
            Set(ByVal value As String)
                m_Address2 = value
            End Set
        End Property

        Public Property Doctor() As String
            Get
                Return m_Doctor
            End Get
            Set(ByVal value As String)
                m_Doctor = value
            End Set
        End Property

        Public Property Name_title_kbn() As Enums.NameTitle
            Get
                Return m_Name_title_kbn
            End Get
            Set(ByVal value As Enums.NameTitle)
                m_Name_title_kbn = value
            End Set
        End Property

        Public Property Diseasename() As String
            Get
                Return m_Diseasename
            End Get
            Set(ByVal value As String)
                m_Diseasename = value
            End Set
        End Property

        Public Property Introduction_goal() As String
            Get
                Return m_Introduction_goal
            End Get
            Set(ByVal value As String)
                m_Introduction_goal = value
            End Set
        End Property

        Public Property Anamnesis() As String
            Get
                Return m_Anamnesis
            End Get
            Set(ByVal value As String)
                m_Anamnesis = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets only escape the identifier; callers still write .Condition.
        ''' </summary>
        Public Property [Condition]() As String
            Get
                Return m_Condition
            End Get
            Set(ByVal value As String)
                m_Condition = value
            End Set
        End Property

        Public Property Meidcal() As String
            Get
                Return m_Meidcal
            End Get
            Set(ByVal value As String)
                m_Meidcal = value
            End Set
        End Property

        Public Property Drug_now() As String
            Get
                Return m_Drug_now
            End Get
            Set(ByVal value As String)
                m_Drug_now = value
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

        Public Property Services() As String
            Get
                Return m_Services
            End Get
            Set(ByVal value As String)
                m_Services = value
            End Set
        End Property

        Public Property Content() As String
            Get
                Return m_Content
            End Get
            Set(ByVal value As String)
                m_Content = value
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of Institution_id, so the name can disagree with the id if only one
        ''' is updated.
        ''' </summary>
        Public Property Institution_name() As String
            Get
                Return m_Institution_name
            End Get
            Set(ByVal value As String)
                m_Institution_name = value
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

        ''' <summary>
        ''' Backed by m_Create_date, not m_Created_date; the two properties differ by one letter, so
        ''' check which one you mean when binding or mapping columns.
        ''' </summary>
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

#End Region

        ''' <summary>
        ''' Returns m_Introduction_id, the field also used by Introduction_id; read-only.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Introduction_id
            End Get
        End Property


    End Class

End Namespace
