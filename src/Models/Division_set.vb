' Holds one set entry with its own ID, a parent ID, a level, a name, a code, a display order and
' an expiry date, plus base and audit fields. Apart from PrimaryID, each property stores and
' returns its private field unchanged, so nothing here builds a tree, sorts by Seq or checks
' expiry. PrimaryID returns Division_set_id, the key marked by DataObjectField.
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Division_set
''' </summary>
<Serializable(), System.ComponentModel.DataObject()> _
Public Class Division_set
	Inherits Model

	''' <summary>
	''' Level has no summary and is not derived from Parent_division_set_id here; the two are set
	''' independently, so keeping them consistent falls to the code that fills them.
	''' </summary>
	Private m_Level As Integer

	Public Property [Level]() As Integer
		Get
			Return m_Level
		End Get
		Set(ByVal Value As Integer)
			m_Level = Value
		End Set
	End Property

	''' <summary>
	''' Key field; its property is marked primary key, identity and not nullable for data-binding
	''' tools, and PrimaryID returns it.
	''' </summary>
	Private m_Division_set_id As Integer
	''' <summary>
	''' 行為セットディフォルトﾃｰﾌﾞﾙID
	''' </summary>
	<System.ComponentModel.DataObjectField(True, True, False)> _
	Public Property [Division_set_id]() As Integer
		Get
			Return m_Division_set_id
		End Get
		Set(ByVal Value As Integer)
			m_Division_set_id = Value
		End Set
	End Property

	''' <summary>
	''' Integer, so an entry with no parent assigned reads 0 rather than Nothing.
	''' </summary>
	Private m_Parent_division_set_id As Integer
	''' <summary>
	''' 親行為セットコード
	''' </summary>
	Public Property [Parent_division_set_id]() As Integer
		Get
			Return m_Parent_division_set_id
		End Get
		Set(ByVal Value As Integer)
			m_Parent_division_set_id = Value
		End Set
	End Property

	Private m_Division_set_name As String
	''' <summary>
	''' 行為セットディフォルト名称
	''' </summary>
	Public Property [Division_set_name]() As String
		Get
			Return m_Division_set_name
		End Get
		Set(ByVal Value As String)
			m_Division_set_name = Value
		End Set
	End Property

	Private m_Division_set_code As String
	''' <summary>
	''' 行為セットディフォルトコード
	''' </summary>
	Public Property [Division_set_code]() As String
		Get
			Return m_Division_set_code
		End Get
		Set(ByVal Value As String)
			m_Division_set_code = Value
		End Set
	End Property

	''' <summary>
	''' Ordering value only; setting it does not reorder other entries, and equal values are not
	''' rejected.
	''' </summary>
	Private m_Seq As Integer
	''' <summary>
	''' 並び順
	''' </summary>
	Public Property [Seq]() As Integer
		Get
			Return m_Seq
		End Get
		Set(ByVal Value As Integer)
			m_Seq = Value
		End Set
	End Property

	''' <summary>
	''' Non-nullable DateTime, so an entry with no expiry assigned reads DateTime.MinValue; the
	''' class never compares it to the current time.
	''' </summary>
	Private m_Expire_date As DateTime
	''' <summary>
	''' 適用終了日
	''' </summary>
	Public Property [Expire_date]() As DateTime
		Get
			Return m_Expire_date
		End Get
		Set(ByVal Value As DateTime)
			m_Expire_date = Value
		End Set
	End Property

	Private m_Base_id As Integer
	''' <summary>
	''' 拠点ID
	''' </summary>
	Public Property [Base_id]() As Integer
		Get
			Return m_Base_id
		End Get
		Set(ByVal Value As Integer)
			m_Base_id = Value
		End Set
	End Property

	Private m_Create_date As DateTime
	''' <summary>
	''' 作成日
	''' </summary>
	Public Property [Create_date]() As DateTime
		Get
			Return m_Create_date
		End Get
		Set(ByVal Value As DateTime)
			m_Create_date = Value
		End Set
	End Property

	Private m_Create_user_id As Integer
	''' <summary>
	''' 作成者ID
	''' </summary>
	Public Property [Create_user_id]() As Integer
		Get
			Return m_Create_user_id
		End Get
		Set(ByVal Value As Integer)
			m_Create_user_id = Value
		End Set
	End Property

	Private m_Update_date As DateTime
	''' <summary>
	''' 更新日
	''' </summary>
	Public Property [Update_date]() As DateTime
		Get
			Return m_Update_date
		End Get
		Set(ByVal Value As DateTime)
			m_Update_date = Value
		End Set
	End Property

	Private m_Update_user_id As Integer
	''' <summary>
	''' 更新者ID
	''' </summary>
	Public Property [Update_user_id]() As Integer
		Get
			Return m_Update_user_id
		End Get
		Set(ByVal Value As Integer)
			m_Update_user_id = Value
		End Set
	End Property

	Private m_Data_state As Common.Enums.DataState
	''' <summary>
	''' データの状態を表す
	''' </summary>
	Public Property [Data_state]() As Common.Enums.DataState
		Get
			Return m_Data_state
		End Get
		Set(ByVal Value As Common.Enums.DataState)
			m_Data_state = Value
		End Set
	End Property

	''' <summary>
	''' Overrides the Model member by reading Division_set_id, so code that handles Model instances
	''' gets this entry's key.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return Division_set_id
		End Get
	End Property

	'New用引数なしコンストラクタ
	Public Sub New()
	End Sub
	'引数あり
	Public Sub New(ByVal level As Integer, ByVal division_set_id As Integer, ByVal parent_division_set_id As Integer, ByVal division_set_name As String, ByVal division_set_code As String, ByVal seq As Integer, ByVal expire_date As DateTime, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
	End Sub

End Class
End Namespace
