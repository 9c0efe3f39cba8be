' Holds one row of a blood-test summary as plain in-memory values: fourteen private fields, each
' exposed through a read/write property that only stores or returns the value, with no validation
' or conversion. It derives from Common.Model and overrides PrimaryID to return the constant 0, as
' its summary describes for records keyed by more than one column. None of its properties carries
' a DataObjectField key marker. Because the class is Serializable, the private field names and
' types are part of any serialized form, so renaming or retyping a field changes how older
' serialized instances map back.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' 血液検査サマリビュー　
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Bloodinspectionsum_view : Inherits Common.Model

#Region " フィールド "
        ''' <summary>
        ''' Summary id is kept only here; PrimaryID never reads it, so code that identifies rows
        ''' through PrimaryID sees 0 instead of this value.
        ''' </summary>
        Private m_Bloodinspectionsum_id As Integer
        ''' <summary>
        ''' Integer fields such as this patient id read as 0 on an instance built with the
        ''' parameterless constructor until a value is assigned.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Text fields start as Nothing, not an empty string, so callers that concatenate or
        ''' measure them must allow for Nothing.
        ''' </summary>
        Private m_Patient_name As String
        Private m_Medical_no As String
        ''' <summary>
        ''' Reception number is an Integer, unlike Medical_no, which is text; leading zeros cannot
        ''' survive in this field.
        ''' </summary>
        Private m_Accept_no As Integer
        ''' <summary>
        ''' Date is a value type, so an unassigned date reads as Date.MinValue rather than Nothing;
        ''' test for that value before treating it as a real reception time.
        ''' </summary>
        Private m_Accept_date As Date
        Private m_Extract_date As Date
        ''' <summary>
        ''' Holds an integer id, not a display name; turning it into a name requires a lookup
        ''' outside this class.
        ''' </summary>
        Private m_Doctor As Integer
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' An unassigned state holds the enum member whose underlying value is 0.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
#End Region

#Region " プロパティ "

        ''' <summary> 
        ''' 血液検査サマリID
        ''' </summary>
        Property Bloodinspectionsum_id() As Integer
            Get
                ' Returns the stored id unchanged; the getter does no lookup.
                Return m_Bloodinspectionsum_id
            End Get
            Set(ByVal Value As Integer)
                m_Bloodinspectionsum_id = Value
            End Set
        End Property

        ''' <summary> 
        ''' 患者ID
        ''' </summary>
        Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property

        ''' <summary> 
        ''' 患者名
        ''' </summary>
        Property Patient_name() As String
            Get
                Return m_Patient_name
            End Get
            Set(ByVal Value As String)
                m_Patient_name = Value
            End Set
        End Property

        ''' <summary> 
        ''' カルテNO
        ''' </summary>
        Property Medical_no() As String
            Get
                Return m_Medical_no
            End Get
            Set(ByVal Value As String)
                m_Medical_no = Value
            End Set
        End Property

        ''' <summary> 
        ''' 受付番号
        ''' </summary>
        Property Accept_no() As Integer
            Get
                Return m_Accept_no
            End Get
            Set(ByVal Value As Integer)
                ' The setter accepts any Integer, including 0 and negative numbers.
                m_Accept_no = Value
            End Set
        End Property

        ''' <summary> 
        ''' 受付日時
        ''' </summary>
        Property Accept_date() As Date
            Get
                Return m_Accept_date
            End Get
            Set(ByVal Value As Date)
                m_Accept_date = Value
            End Set
        End Property

        ''' <summary> 
        ''' 採血日時
        ''' </summary>
        Property Extract_date() As Date
            Get
                Return m_Extract_date
            End Get
            Set(ByVal Value As Date)
                ' Extraction and reception dates are independent; nothing here checks that one is
                ' earlier than the other.
                m_Extract_date = Value
            End Set
        End Property

        ''' <summary> 
        ''' 依頼元 主治医ID
        ''' </summary>
        Property Doctor() As Integer
            Get
                Return m_Doctor
            End Get
            Set(ByVal Value As Integer)
                m_Doctor = Value
            End Set
        End Property

        ''' <summary> 
        ''' 拠点ID
        ''' </summary>
        Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary> 
        ''' 作成日時
        ''' </summary>
        Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        ''' <summary> 
        ''' 作成者ID
        ''' </summary>
        Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary> 
        ''' 更新日時
        ''' </summary>
        Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        ''' <summary> 
        ''' 更新者ID
        ''' </summary>
        Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary> 
        ''' データ状態
        ''' </summary>
        Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                ' Callers set this state to tell persistence code how to treat the row; this class
                ' only stores the value.
                m_Data_state = Value
            End Set
        End Property

        ''' <summary> 
        ''' シリアル番号(Primary Keyが複数の場合は例外として0を返す)
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' The result is the constant 0 whatever the field values are, so two different
                ' summaries compare equal by PrimaryID; compare Bloodinspectionsum_id directly
                ' when rows must be told apart.
                Return 0
            End Get
        End Property

#End Region

#Region " コンストラクタ "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="bloodinspectionsum_id">血液検査サマリID </param>
        ''' <param name="patient_id">患者ID </param>
        ''' <param name="patient_name">患者名 </param>
        ''' <param name="medical_no">カルテNO</param>
        ''' <param name="accept_no">受付番号</param>
        ''' <param name="accept_date">受付日時</param>
        ''' <param name="extract_date">採血日時</param>
        ''' <param name="doctor">依頼元 主治医ID</param>
        ''' <param name="base_id">拠点ID</param>
        ''' <param name="create_date">作成日時</param>
        ''' <param name="create_user_id">作成者ID</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新者ID</param>
        ''' <param name="data_state">データ状態</param>
        Public Sub New(ByVal bloodinspectionsum_id As Integer, _
                       ByVal patient_id As Integer, _
                       ByVal patient_name As String, _
                       ByVal medical_no As String, _
                       ByVal accept_no As Integer, _
                       ByVal accept_date As Date, _
                       ByVal extract_date As Date, _
                       ByVal doctor As Integer, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Common.Enums.DataState)

        End Sub
#End Region

    End Class
End Namespace
