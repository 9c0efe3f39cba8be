' Holds one flattened row combining an interview sheet's key and recording date with patient
' fields (Patient_id, Medical_no, Patient_name) that Interview_sheet itself does not carry, along
' with the usual base and audit fields. Every property carries a BusinessObjectProperty attribute
' whose arguments are an ordinal running 0 to 10 in declaration order, a Japanese caption and a
' visibility value; only Medical_no, Patient_name and Recording_date are marked Show. The
' properties themselves just pass values through, and PrimaryID returns the sheet key.
Option Explicit On
Option Strict On

Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 問診票検索(Interview_sheet_search_view)モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Interview_sheet_search_view
        Inherits Model

#Region "フィールド"

        Private m_Interview_sheet_id As Integer
        ''' <summary>
        ''' Named Patient_id, unlike the Patient_no used by Interview_sheet and Interview_answer;
        ''' nothing here converts between the two.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' A String, so its text is kept exactly as assigned, and it is Nothing until set.
        ''' </summary>
        Private m_Medical_no As String
        Private m_Patient_name As String
        ''' <summary>
        ''' Date.MinValue until assigned, which is what a Show column receives for an unpopulated
        ''' row.
        ''' </summary>
        Private m_Recording_date As Date
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Leaves all fields at their type defaults.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal interview_sheet_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal recording_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#End Region

#Region "モデル プロパティ"

        ''' <summary>
        ''' Besides the identity-key flags, this property has ordinal 0 and is marked Hidden, so the
        ''' key is present on each row without being one of the Show columns.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)>
        <BusinessObjectProperty(0, "問診票ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Interview_sheet_id() As Integer
            Get
                Return m_Interview_sheet_id
            End Get
            Set(ByVal value As Integer)
                m_Interview_sheet_id = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinals follow declaration order with no gaps; adding a property means choosing its
        ''' ordinal and shifting later ones to keep that order.
        ''' </summary>
        <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinals 2, 3 and 4 are the only Show entries; changing a VisibleEnum value here changes
        ''' which fields are flagged for display.
        ''' </summary>
        <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
        Public Property Medical_no() As String
            Get
                Return Me.m_Medical_no
            End Get
            Set(ByVal value As String)
                Me.m_Medical_no = value
            End Set
        End Property

        <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
        Public Property Patient_name() As String
            Get
                Return m_Patient_name
            End Get
            Set(ByVal value As String)
                m_Patient_name = value
            End Set
        End Property

        <BusinessObjectProperty(4, "記録日", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
        Public Property Recording_date() As Date
            Get
                Return m_Recording_date
            End Get
            Set(ByVal value As Date)
                m_Recording_date = value
            End Set
        End Property

        <BusinessObjectProperty(5, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        <BusinessObjectProperty(6, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        <BusinessObjectProperty(7, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        <BusinessObjectProperty(8, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        <BusinessObjectProperty(9, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        <BusinessObjectProperty(10, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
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
        ''' Returns the same field as Interview_sheet_id, so a row's PrimaryID is the sheet key, not
        ''' Patient_id.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Interview_sheet_id
            End Get
        End Property

    End Class

End Namespace
