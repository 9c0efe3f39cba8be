' Carries one receipt line as a flat record of IDs, codes, names, quantity and points,
' hand-entered text, dates and audit fields. Apart from PrimaryID, each property stores and
' returns its private field unchanged, with no calculation, validation or conversion, so readers
' see exactly what a caller assigned. PrimaryID, overridden from the Model base class, reports
' Division_receipt_id as the record's key. Division_receipt_sum_id has the same name and type as
' the key property of Division_receipt_sum_view, whose PrimaryID returns it.
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Division_receipt_view
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Division_receipt_View
	Inherits Model

#Region "Property"

	''' <summary>
	''' Backing field for the key. The DataObjectField(True, True, False) attribute on its property
	''' tells data-binding tools it is the primary key, an identity value and not nullable. A new
	''' instance reads 0 here until a key is assigned, and PrimaryID returns this same value.
	''' </summary>
	Private m_Division_receipt_id As Integer
	''' <summary>
	''' 診療行為ID
	''' </summary>
	<System.ComponentModel.DataObjectField(True, True, False)> _
	Public Property [Division_receipt_id]() As Integer
		Get
			Return m_Division_receipt_id
		End Get
		Set(ByVal Value As Integer)
			m_Division_receipt_id = Value
		End Set
	End Property

	''' <summary>
	''' Integer, so an instance with no link assigned reports 0 here, which cannot be told apart
	''' from a real value of 0.
	''' </summary>
	Private m_Division_receipt_sum_id As Integer
	''' <summary>
	''' 診療行為合計ID
	''' </summary>
	Public Property [Division_receipt_sum_id]() As Integer
		Get
			Return m_Division_receipt_sum_id
		End Get
		Set(ByVal Value As Integer)
			m_Division_receipt_sum_id = Value
		End Set
	End Property

	''' <summary>
	''' Zainum and Rennum are plain Integers with no range check, so 0 and negative values are
	''' stored as given.
	''' </summary>
	Private m_Zainum As Integer
	''' <summary>
	''' 財ナンバー
	''' </summary>
	Public Property [Zainum]() As Integer
		Get
			Return m_Zainum
		End Get
		Set(ByVal Value As Integer)
			m_Zainum = Value
		End Set
	End Property

	Private m_Rennum As Integer
	''' <summary>
	''' 連ナンバー
	''' </summary>
	Public Property [Rennum]() As Integer
		Get
			Return m_Rennum
		End Get
		Set(ByVal Value As Integer)
			m_Rennum = Value
		End Set
	End Property

	''' <summary>
	''' Division_category and Syoho_kbn are enum-typed, so a fresh instance holds each enum's zero
	''' value, whichever member that is, until set; the setters accept any value of the enum type
	''' without checking it.
	''' </summary>
	Private m_Division_category As EnumsReceipt.divisionCategory
	''' <summary>
	''' 区分
	''' </summary>
	Public Property [Division_category]() As EnumsReceipt.divisionCategory
		Get
			Return m_Division_category
		End Get
		Set(ByVal Value As EnumsReceipt.divisionCategory)
			m_Division_category = Value
		End Set
	End Property

	Private m_Syoho_kbn As Common.Enums.ShohoKbn
	''' <summary>
	''' 院内院外区分
	''' </summary>
	Public Property [Syoho_kbn]() As Common.Enums.ShohoKbn
		Get
			Return m_Syoho_kbn
		End Get
		Set(ByVal Value As Common.Enums.ShohoKbn)
			m_Syoho_kbn = Value
		End Set
	End Property

	''' <summary>
	''' String fields such as this one start as Nothing, so code that reads them before assignment
	''' must allow for Nothing.
	''' </summary>
	Private m_Division_code As String
	''' <summary>
	''' 診療識別
	''' </summary>
	Public Property [Division_code]() As String
		Get
			Return m_Division_code
		End Get
		Set(ByVal Value As String)
			m_Division_code = Value
		End Set
	End Property

	Private m_Treatment_user_name As String
	''' <summary>
	''' 指導コード　手術は行為名
	''' </summary>
	Public Property [Treatment_user_name]() As String
		Get
			Return m_Treatment_user_name
		End Get
		Set(ByVal Value As String)
			m_Treatment_user_name = Value
		End Set
	End Property

	Private m_Master_code As String
	''' <summary>
	''' 処置コード(行為コード)
	''' </summary>
	Public Property [Master_code]() As String
		Get
			Return m_Master_code
		End Get
		Set(ByVal Value As String)
			m_Master_code = Value
		End Set
	End Property

	Private m_Master_kind As String
	''' <summary>
	''' 点数種別
	''' </summary>
	Public Property [Master_kind]() As String
		Get
			Return m_Master_kind
		End Get
		Set(ByVal Value As String)
			m_Master_kind = Value
		End Set
	End Property

	''' <summary>
	''' Decimal keeps fractions exactly, so a quantity such as 0.5 or 2.25 survives being stored and
	''' read back, which the Integer fields here could not do.
	''' </summary>
	Private m_Suryo As Decimal
	''' <summary>
	''' 数量
	''' </summary>
	Public Property [Suryo]() As Decimal
		Get
			Return m_Suryo
		End Get
		Set(ByVal Value As Decimal)
			m_Suryo = Value
		End Set
	End Property

	''' <summary>
	''' AUTO_KBN keeps its upper-case spelling in both field and property; renaming it changes the
	''' public member that callers and bindings use.
	''' </summary>
	Private m_AUTO_KBN As String

	Public Property [AUTO_KBN]() As String
		Get
			Return m_AUTO_KBN
		End Get
		Set(ByVal Value As String)
			m_AUTO_KBN = Value
		End Set
	End Property

	Private m_Tensu_discrimination As String
	''' <summary>
	''' 点数識別
	''' </summary>
	Public Property [Tensu_discrimination]() As String
		Get
			Return m_Tensu_discrimination
		End Get
		Set(ByVal Value As String)
			m_Tensu_discrimination = Value
		End Set
	End Property

	''' <summary>
	''' Tensu is Decimal like Suryo; this class does not multiply them or derive one from the other,
	''' so any line total must come from the caller.
	''' </summary>
	Private m_Tensu As Decimal
	''' <summary>
	''' 点数
	''' </summary>
	Public Property [Tensu]() As Decimal
		Get
			Return m_Tensu
		End Get
		Set(ByVal Value As Decimal)
			m_Tensu = Value
		End Set
	End Property

	''' <summary>
	''' Input_comment and Input_1 to Input_4 are five independent strings; setting one does not
	''' clear or merge into the others.
	''' </summary>
	Private m_Input_comment As String
	''' <summary>
	''' 手入力（コメントは一括）
	''' </summary>
	Public Property [Input_comment]() As String
		Get
			Return m_Input_comment
		End Get
		Set(ByVal Value As String)
			m_Input_comment = Value
		End Set
	End Property

	Private m_Input_1 As String
	''' <summary>
	''' 手入力1
	''' </summary>
	Public Property [Input_1]() As String
		Get
			Return m_Input_1
		End Get
		Set(ByVal Value As String)
			m_Input_1 = Value
		End Set
	End Property

	Private m_Input_2 As String
	''' <summary>
	''' 手入力2
	''' </summary>
	Public Property [Input_2]() As String
		Get
			Return m_Input_2
		End Get
		Set(ByVal Value As String)
			m_Input_2 = Value
		End Set
	End Property

	Private m_Input_3 As String
	''' <summary>
	''' 手入力3
	''' </summary>
	Public Property [Input_3]() As String
		Get
			Return m_Input_3
		End Get
		Set(ByVal Value As String)
			m_Input_3 = Value
		End Set
	End Property

	Private m_Input_4 As String
	''' <summary>
	''' 手入力4
	''' </summary>
	Public Property [Input_4]() As String
		Get
			Return m_Input_4
		End Get
		Set(ByVal Value As String)
			m_Input_4 = Value
		End Set
	End Property

	''' <summary>
	''' Start_date and End_date are non-nullable DateTime, so an unset date reads DateTime.MinValue;
	''' nothing here relates the two dates to each other.
	''' </summary>
	Private m_Start_date As DateTime
	''' <summary>
	''' 開始日
	''' </summary>
	Public Property [Start_date]() As DateTime
		Get
			Return m_Start_date
		End Get
		Set(ByVal Value As DateTime)
			m_Start_date = Value
		End Set
	End Property

	Private m_End_date As DateTime
	''' <summary>
	''' 終了日
	''' </summary>
	Public Property [End_date]() As DateTime
		Get
			Return m_End_date
		End Get
		Set(ByVal Value As DateTime)
			m_End_date = Value
		End Set
	End Property

	Private m_Medical_name As String
	''' <summary>
	''' 医薬品名(行為名)
	''' </summary>
	Public Property [Medical_name]() As String
		Get
			Return m_Medical_name
		End Get
		Set(ByVal Value As String)
			m_Medical_name = Value
		End Set
	End Property

	Private m_Medical_no As String
	''' <summary>
	''' レセコンNo
	''' </summary>
	Public Property [Medical_no]() As String
		Get
			Return m_Medical_no
		End Get
		Set(ByVal Value As String)
			m_Medical_no = Value
		End Set
	End Property

	Private m_Kikaku_name As String
	''' <summary>
	''' 規格名
	''' </summary>
	Public Property [Kikaku_name]() As String
		Get
			Return m_Kikaku_name
		End Get
		Set(ByVal Value As String)
			m_Kikaku_name = Value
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

	''' <summary>
	''' The create and update fields are not stamped by the class itself when other properties
	''' change, so they hold whatever the loading or saving code assigned.
	''' </summary>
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

	''' <summary>
	''' Data_state is a separate enum from Division_category; the class never changes it on its own,
	''' so the value reflects the last assignment.
	''' </summary>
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

#End Region

	''' <summary>
	''' Reads through the Division_receipt_id property, so code working through Model gets this
	''' record's key; changing the key property's name or type means updating this getter.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return Division_receipt_id
		End Get
	End Property

	'New用引数なしコンストラクタ
	Public Sub New()
	End Sub
	'引数あり
	Public Sub New(ByVal division_receipt_id As Integer, ByVal division_receipt_sum_id As Integer, ByVal zainum As Integer, ByVal rennum As Integer, ByVal division_category As EnumsReceipt.divisionCategory, ByVal syoho_kbn As Common.Enums.ShohoKbn, ByVal division_code As String, ByVal treatment_user_name As String, ByVal master_code As String, ByVal master_kind As String, ByVal suryo As Decimal, ByVal AUTO_KBN As String, ByVal tensu_discrimination As String, ByVal tensu As Decimal, ByVal input_comment As String, ByVal input_1 As String, ByVal input_2 As String, ByVal input_3 As String, ByVal input_4 As String, ByVal start_date As DateTime, ByVal end_date As DateTime, ByVal medical_name As String, ByVal medical_no As String, ByVal kikaku_name As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
	End Sub

End Class
End Namespace
