' Holds one record of the Botox questionnaire management table: each private field has a
' read/write property that only stores or returns it, with no checks. Five properties carry
' DataObjectField(True, True, False): Patient_no, Row_no, Page_no, Karte_type and Doc_type.
' Data-binding tools therefore see a five-part key. PrimaryID, overridden from Common.Model,
' returns Doc_type alone. Every value is an Integer, a Date or the Data_state enum, so unset
' members read as 0 or Date.MinValue rather than Nothing.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' ボトックス用問診票管理テーブル
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Botox_karte_v6 : Inherits Common.Model

#Region " フィールド "
        ''' <summary>患者No</summary>
        Private m_Patient_no As Integer
        ''' <summary>行No</summary>
        Private m_Row_no As Integer
        ''' <summary>頁No</summary>
        Private m_Page_no As Integer
        ''' <summary>イメージNo_PnP</summary>
        Private m_Image_no_pnp As Integer
        ''' <summary>イメージNo_JPG</summary>
        Private m_Image_no_jpg As Integer
        ''' <summary>新規フラグ</summary>
        Private m_New_flg As Integer
        ''' <summary>種類</summary>
        Private m_Karte_type As Integer
        ''' <summary>種別</summary>
        Private m_Doc_type As Integer
        ''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        ''' <summary>登録日</summary>
        Private m_Create_date As Date
        ''' <summary>登録者</summary>
        Private m_Create_user_id As Integer
        ''' <summary>更新日</summary>
        Private m_Update_date As Date
        ''' <summary>更新者</summary>
        Private m_Update_user_id As Integer
        ''' <summary>データ状態</summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region " プロパティ "

        ''' <summary>患者No</summary>
        <DataObjectField(True, True, False)> _
        Public Property Patient_no() As Integer
            Get
                ' First part of the five-part key; on its own it does not single out a record.
                Return m_Patient_no
            End Get
            Set(ByVal Value As Integer)
                m_Patient_no = Value
            End Set
        End Property

        ''' <summary>行No</summary>
        <DataObjectField(True, True, False)> _
        Public Property Row_no() As Integer
            Get
                ' Row number is another key part, so the same patient can hold many rows.
                Return m_Row_no
            End Get
            Set(ByVal Value As Integer)
                m_Row_no = Value
            End Set
        End Property

        ''' <summary>頁No</summary>
        <DataObjectField(True, True, False)> _
        Public Property Page_no() As Integer
            Get
                ' Page number is a key part too; a record is fixed only when all five key
                ' properties are set.
                Return m_Page_no
            End Get
            Set(ByVal Value As Integer)
                m_Page_no = Value
            End Set
        End Property

        ''' <summary>イメージNo_PnP</summary>
        Public Property Image_no_pnp() As Integer
            Get
                ' The two image numbers are separate counters, and neither is derived from the
                ' other.
                Return m_Image_no_pnp
            End Get
            Set(ByVal Value As Integer)
                m_Image_no_pnp = Value
            End Set
        End Property

        ''' <summary>イメージNo_JPG</summary>
        Public Property Image_no_jpg() As Integer
            Get
                ' Returned as stored; 0 on a fresh instance.
                Return m_Image_no_jpg
            End Get
            Set(ByVal Value As Integer)
                m_Image_no_jpg = Value
            End Set
        End Property

        ''' <summary>新規フラグ</summary>
        Public Property New_flg() As Integer
            Get
                ' This flag is an Integer, not a Boolean, so any number can be stored; readers
                ' must decide which values count as set.
                Return m_New_flg
            End Get
            Set(ByVal Value As Integer)
                m_New_flg = Value
            End Set
        End Property

        ''' <summary>種類</summary>
        <DataObjectField(True, True, False)> _
        Public Property Karte_type() As Integer
            Get
                ' Karte_type is a key part and holds an Integer code.
                Return m_Karte_type
            End Get
            Set(ByVal Value As Integer)
                m_Karte_type = Value
            End Set
        End Property

        ''' <summary>種別</summary>
        <DataObjectField(True, True, False)> _
        Public Property Doc_type() As Integer
            Get
                ' Doc_type is both a key part and the value PrimaryID reports.
                Return m_Doc_type
            End Get
            Set(ByVal Value As Integer)
                m_Doc_type = Value
            End Set
        End Property

        ''' <summary>拠点ID</summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>登録日</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        ''' <summary>登録者</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>更新日</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        ''' <summary>更新者</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>データ状態</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                ' Stores the record state for callers; nothing here changes it when other
                ' properties are set.
                m_Data_state = Value
            End Set
        End Property

        ''' <summary> 
        ''' シリアル番号
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' This returns Doc_type only, so two records for patient 1 and patient 2 that both
                ' have Doc_type 3 both report PrimaryID 3. Compare all five key properties when
                ' records must be told apart.
                Return m_Doc_type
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
        ''' <param name="patient_no">患者No </param>
        ''' <param name="row_no">行No </param>
        ''' <param name="page_no">頁No </param>
        ''' <param name="image_no_pnp">イメージNo_PnP </param>
        ''' <param name="image_no_jpg">イメージNo_JPG </param>
        ''' <param name="new_flg">新規フラグ </param>
        ''' <param name="karte_type">種類 </param>
        ''' <param name="doc_type">種別 </param>
        ''' <param name="base_id">拠点ID </param>
        ''' <param name="create_date">登録日 </param>
        ''' <param name="create_user_id">登録者 </param>
        ''' <param name="update_date">更新日 </param>
        ''' <param name="update_user_id">更新者 </param>
        ''' <param name="data_state">データ状態 </param>
        Public Sub New(ByVal patient_no As Integer, _
                       ByVal row_no As Integer, _
                       ByVal page_no As Integer, _
                       ByVal image_no_pnp As Integer, _
                       ByVal image_no_jpg As Integer, _
                       ByVal new_flg As Integer, _
                       ByVal karte_type As Integer, _
                       ByVal doc_type As Integer, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

    End Class
End Namespace
