' Holds one remark row of a medical record as a serializable data object. Every property is a
' plain get/set over its own private field, with no validation, conversion or link between fields.
' An instance made with the parameterless constructor holds each field's type default: 0 for
' Integer, Nothing for String, Date.MinValue for Date, and the default value of DataState. Because
' the class carries <Serializable()>, its private fields make up the serialized form, so renaming
' or retyping them changes that form. PrimaryID, overridden from the base Model, reads the same
' field as Medicalrecord_remark_id, so the two always return the same value.
Imports System.ComponentModel
#Region "Namespaces"
Imports FENDAZA.Common.Enums
#End Region

Namespace Models

    ''' <summary>
    ''' カルテ備考の基となるモデルクラス
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Medicalrecord_remark : Inherits FENDAZA.Common.Model

#Region "Private Member"
        ''' <summary>カルテ備考ID</summary>
        Private m_Medicalrecord_remark_id As Integer
        ''' <summary>カルテID</summary>
        Private m_Medicalrecord_id As Integer
        ''' <summary>SOAPコード</summary>
        Private m_Soap_code As Integer
        ''' <summary>連番</summary>
        Private m_Seq As Integer
        ''' <summary>本文（RTF）</summary>
        Private m_Rtf As String
        ''' <summary>備考テキスト</summary>
        Private m_Plain_text As String
        ''' <summary>ファイルID</summary>
        Private m_File_id As Integer
        ''' <summary>画像ID</summary>
        Private m_Image_id As Integer
        ''' <summary>患者ID</summary>
        Private m_Patient_id As Integer
        ''' <summary>画像幅</summary>
        Private m_Image_width As Integer
        ''' <summary>画像高さ</summary>
        Private m_Image_height As Integer
        ''' <summary>拡張パス</summary>
        Private m_Extra_path As String
        ''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        ''' <summary>登録日時</summary>
        Private m_Create_date As Date
        ''' <summary>登録ユーザーID</summary>
        Private m_Create_user_id As Integer
        ''' <summary>更新日時</summary>
        Private m_Update_date As Date
        ''' <summary>更新ユーザID</summary>
        Private m_Update_user_id As Integer
        ''' <summary>データステータス</summary>
        Private m_Data_state As DataState
#End Region

#Region "Public Method"
        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal medicalrecord_remark_id As Integer, _
                        ByVal medicalrecord_id As Integer, _
                        ByVal soap_code As Integer, _
                        ByVal seq As Integer, _
                        ByVal rtf As String, _
                        ByVal plain_text As String, _
                        ByVal file_id As Integer, _
                        ByVal image_id As Integer, _
                        ByVal patient_id As Integer, _
                        ByVal image_width As Integer, _
                        ByVal image_height As Integer, _
                        ByVal extra_path As String, _
                        ByVal base_id As Integer, _
                        ByVal create_date As Date, _
                        ByVal create_user_id As Integer, _
                        ByVal update_date As Date, _
                        ByVal update_user_id As Integer, _
                        ByVal data_state As DataState)
        End Sub
#End Region

#Region "Public Property"
        ''' <summary>
        ''' カルテ備考IDの取得/設定
        ''' </summary>
        ''' <value>カルテ備考IDをを設定します。</value>
        ''' <returns>カルテ備考IDを返します。</returns>
        <DataObjectField(True, True, False)> _
        Public Property Medicalrecord_remark_id() As Integer
            Get
                ' DataObjectField(True, True, False) marks this value for System.ComponentModel
                ' data-binding tools as primary key and identity, and as not nullable. The getter
                ' adds nothing and returns 0 until a value is assigned.
                Return Me.m_Medicalrecord_remark_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted, with no range or duplicate check. PrimaryID reads this
                ' same field, so every assignment here also changes what PrimaryID reports.
                Me.m_Medicalrecord_remark_id = Value
            End Set
        End Property
        ''' <summary>
        ''' カルテIDの取得/設定
        ''' </summary>
        ''' <value>カルテIDをを設定します。</value>
        ''' <returns>カルテIDを返します。</returns>
        Public Property Medicalrecord_id() As Integer
            Get
                ' Refers to the owning medical record by ID only. No object reference is held, so
                ' finding that record is left to the caller.
                Return Me.m_Medicalrecord_id
            End Get
            Set(ByVal Value As Integer)
                ' The value is stored as given, so 0, the default, remains whenever the caller
                ' never assigns it.
                Me.m_Medicalrecord_id = Value
            End Set
        End Property
        ''' <summary>
        ''' SOAPコードの取得/設定
        ''' </summary>
        ''' <value>SOAPコードをを設定します。</value>
        ''' <returns>SOAPコードを返します。</returns>
        Public Property Soap_code() As Integer
            Get
                ' Kept as a raw Integer rather than an enum type, so this class places no bound on
                ' which SOAP codes may appear.
                Return Me.m_Soap_code
            End Get
            Set(ByVal Value As Integer)
                Me.m_Soap_code = Value
            End Set
        End Property
        ''' <summary>
        ''' 連番の取得/設定
        ''' </summary>
        ''' <value>連番をを設定します。</value>
        ''' <returns>連番を返します。</returns>
        Public Property Seq() As Integer
            Get
                ' Seq is only stored. This class neither numbers remarks itself nor keeps Seq
                ' unique among remarks of the same record.
                Return Me.m_Seq
            End Get
            Set(ByVal Value As Integer)
                Me.m_Seq = Value
            End Set
        End Property
        ''' <summary>
        ''' 本文（RTF）の取得/設定
        ''' </summary>
        ''' <value>本文（RTF）をを設定します。</value>
        ''' <returns>本文（RTF）を返します。</returns>
        Public Property Rtf() As String
            Get
                ' Returns the stored string, which is Nothing until assigned. The text is not
                ' parsed or checked as RTF here.
                Return Me.m_Rtf
            End Get
            Set(ByVal Value As String)
                ' Setting Rtf does not touch Plain_text. The two bodies are independent fields, so
                ' a caller changing one must update the other to keep them matching.
                Me.m_Rtf = Value
            End Set
        End Property
        ''' <summary>
        ''' 備考テキストの取得/設定
        ''' </summary>
        ''' <value>備考テキストをを設定します。</value>
        ''' <returns>備考テキストを返します。</returns>
        Public Property Plain_text() As String
            Get
                ' Plain_text is not derived from Rtf. The getter returns whatever was last
                ' assigned, or Nothing.
                Return Me.m_Plain_text
            End Get
            Set(ByVal Value As String)
                Me.m_Plain_text = Value
            End Set
        End Property
        ''' <summary>
        ''' ファイルIDの取得/設定
        ''' </summary>
        ''' <value>ファイルIDをを設定します。</value>
        ''' <returns>ファイルIDを返します。</returns>
        Public Property File_id() As Integer
            Get
                ' File_id and Image_id are separate Integer fields with no rule tying them
                ' together. Either can be 0 while the other is set.
                Return Me.m_File_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_File_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 画像IDの取得/設定
        ''' </summary>
        ''' <value>画像IDをを設定します。</value>
        ''' <returns>画像IDを返します。</returns>
        Public Property Image_id() As Integer
            Get
                Return Me.m_Image_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Image_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 患者IDの取得/設定
        ''' </summary>
        ''' <value>患者IDをを設定します。</value>
        ''' <returns>患者IDを返します。</returns>
        Public Property Patient_id() As Integer
            Get
                ' Patient_id is held alongside Medicalrecord_id, and this class does not check
                ' that the two belong together.
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 画像幅の取得/設定
        ''' </summary>
        ''' <value>画像幅をを設定します。</value>
        ''' <returns>画像幅を返します。</returns>
        Public Property Image_width() As Integer
            Get
                ' No check keeps the width positive, so 0 (the default) and negative values both
                ' pass through unchanged.
                Return Me.m_Image_width
            End Get
            Set(ByVal Value As Integer)
                Me.m_Image_width = Value
            End Set
        End Property
        ''' <summary>
        ''' 画像高さの取得/設定
        ''' </summary>
        ''' <value>画像高さをを設定します。</value>
        ''' <returns>画像高さを返します。</returns>
        Public Property Image_height() As Integer
            Get
                Return Me.m_Image_height
            End Get
            Set(ByVal Value As Integer)
                ' As with Image_width, the height is stored as given. The pair is never scaled or
                ' compared here.
                Me.m_Image_height = Value
            End Set
        End Property
        ''' <summary>
        ''' 拡張パスの取得/設定
        ''' </summary>
        ''' <value>拡張パスをを設定します。</value>
        ''' <returns>拡張パスを返します。</returns>
        Public Property Extra_path() As String
            Get
                ' The path string is neither normalised nor checked for existence. Nothing is
                ' returned until it is assigned.
                Return Me.m_Extra_path
            End Get
            Set(ByVal Value As String)
                Me.m_Extra_path = Value
            End Set
        End Property
        ''' <summary>
        ''' 拠点IDの取得/設定
        ''' </summary>
        ''' <value>拠点IDをを設定します。</value>
        ''' <returns>拠点IDを返します。</returns>
        Public Property Base_id() As Integer
            Get
                ' Base_id is a plain Integer that defaults to 0, like the other IDs here.
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 登録日時の取得/設定
        ''' </summary>
        ''' <value>登録日時をを設定します。</value>
        ''' <returns>登録日時を返します。</returns>
        Public Property Create_date() As Date
            Get
                ' Date is a value type, so this never returns Nothing. An unassigned instance
                ' yields Date.MinValue instead.
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property
        ''' <summary>
        ''' 登録ユーザーIDの取得/設定
        ''' </summary>
        ''' <value>登録ユーザーIDをを設定します。</value>
        ''' <returns>登録ユーザーIDを返します。</returns>
        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                ' Create_user_id and Update_user_id are plain Integers. Nothing here stamps them
                ' automatically on create or update.
                Me.m_Create_user_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 更新日時の取得/設定
        ''' </summary>
        ''' <value>更新日時をを設定します。</value>
        ''' <returns>更新日時を返します。</returns>
        Public Property Update_date() As Date
            Get
                ' Update_date is not refreshed when other properties change. It holds only what
                ' the caller last set, or Date.MinValue otherwise.
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property
        ''' <summary>
        ''' 更新ユーザIDの取得/設定
        ''' </summary>
        ''' <value>更新ユーザIDをを設定します。</value>
        ''' <returns>更新ユーザIDを返します。</returns>
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property
        ''' <summary>
        ''' データステータスの取得/設定
        ''' </summary>
        ''' <value>データステータスをを設定します。</value>
        ''' <returns>データステータスを返します。</returns>
        Public Property Data_state() As DataState
            Get
                ' Returns the DataState value last assigned. A fresh instance holds the default
                ' value of that type.
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As DataState)
                Me.m_Data_state = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' 主キーの取得
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Overrides the base Model's key by reading m_Medicalrecord_remark_id, the same
                ' field behind Medicalrecord_remark_id. For example, after Medicalrecord_remark_id
                ' = 42, PrimaryID returns 42. It has no setter, so it changes only through that
                ' property.
                Return Me.m_Medicalrecord_remark_id
            End Get
        End Property
    End Class
End Namespace
