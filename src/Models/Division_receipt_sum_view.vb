' Holds one receipt summary record: patient and staff identifiers, an examination date, then for
' each billing category a group of Integer fields for units, counts and points, followed by a
' Decimal total, fault fields, insurance references and audit fields. Apart from PrimaryID, every
' property is a direct get and set over its private field, so the class neither sums category
' points into Total_score nor checks any field against another. PrimaryID returns
' Division_receipt_sum_id, the key marked by DataObjectField. Division_receipt_View records carry
' a Division_receipt_sum_id property of the same name and type.
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Division_receipt_sum_view
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Division_receipt_sum_view
	Inherits Model

	''' <summary>
	''' Key backing field. Its property carries DataObjectField(True, True, False), which tells
	''' data-binding tools it is the primary key, an identity value and not nullable; PrimaryID
	''' reads the same value. A new instance reports 0 until a key is assigned.
	''' </summary>
	Private m_Division_receipt_sum_id As Integer
	''' <summary>
	''' 診療行為合計ID
	''' </summary>
	<System.ComponentModel.DataObjectField(True, True, False)> _
	Public Property [Division_receipt_sum_id]() As Integer
		Get
			Return m_Division_receipt_sum_id
		End Get
		Set(ByVal Value As Integer)
			m_Division_receipt_sum_id = Value
		End Set
	End Property

	''' <summary>
	''' Integer patient reference defaulting to 0; the class holds only the ID and never looks the
	''' patient up, so First_name and Last_name are not kept in step with it here.
	''' </summary>
	Private m_Patient_id As Integer
	''' <summary>
	''' 患者ID
	''' </summary>
	Public Property [Patient_id]() As Integer
		Get
			Return m_Patient_id
		End Get
		Set(ByVal Value As Integer)
			m_Patient_id = Value
		End Set
	End Property

	''' <summary>
	''' Kept as a String, so a value such as "00123" keeps its leading zeros, where an Integer would
	''' store 123. No format or length is enforced.
	''' </summary>
	Private m_Medical_no As String
	''' <summary>
	''' 診察券No
	''' </summary>
	Public Property [Medical_no]() As String
		Get
			Return m_Medical_no
		End Get
		Set(ByVal Value As String)
			m_Medical_no = Value
		End Set
	End Property

	''' <summary>
	''' First_name and Last_name are stored separately and no combined name property exists here, so
	''' the order in which they are joined for display is left to the caller.
	''' </summary>
	Private m_First_name As String
	''' <summary>
	''' 患者名(名前）
	''' </summary>
	Public Property [First_name]() As String
		Get
			Return m_First_name
		End Get
		Set(ByVal Value As String)
			m_First_name = Value
		End Set
	End Property

	Private m_Last_name As String
	''' <summary>
	''' 患者名（苗字）
	''' </summary>
	Public Property [Last_name]() As String
		Get
			Return m_Last_name
		End Get
		Set(ByVal Value As String)
			m_Last_name = Value
		End Set
	End Property

	''' <summary>
	''' Non-nullable DateTime: an unassigned value reads DateTime.MinValue, and any time-of-day part
	''' assigned is kept, so comparisons by calendar day need the Date portion.
	''' </summary>
	Private m_Examination_date As DateTime

	Public Property [Examination_date]() As DateTime
		Get
			Return m_Examination_date
		End Get
		Set(ByVal Value As DateTime)
			m_Examination_date = Value
		End Set
	End Property

	''' <summary>
	''' Treatment_user_id and Treatment_user_name are independent fields; changing the ID leaves the
	''' name as it was.
	''' </summary>
	Private m_Treatment_user_id As Integer
	''' <summary>
	''' ユーザーID
	''' </summary>
	Public Property [Treatment_user_id]() As Integer
		Get
			Return m_Treatment_user_id
		End Get
		Set(ByVal Value As Integer)
			m_Treatment_user_id = Value
		End Set
	End Property

	Private m_Treatment_user_name As String
	''' <summary>
	''' ユーザー名
	''' </summary>
	Public Property [Treatment_user_name]() As String
		Get
			Return m_Treatment_user_name
		End Get
		Set(ByVal Value As String)
			m_Treatment_user_name = Value
		End Set
	End Property

	''' <summary>
	''' Integer sequence number distinct from the String Medical_no; nothing here assigns or
	''' increments it.
	''' </summary>
	Private m_Medical_seq As Integer
	''' <summary>
	''' 通し番号
	''' </summary>
	Public Property [Medical_seq]() As Integer
		Get
			Return m_Medical_seq
		End Get
		Set(ByVal Value As Integer)
			m_Medical_seq = Value
		End Set
	End Property

	''' <summary>
	''' From here the billing categories use plain Integer fields in groups of an optional _unit, an
	''' optional _count and a _score. Being Integer, they cannot hold fractional points; a caller
	''' converting with CInt gets round-half-to-even, so 10.5 becomes 10 and 11.5 becomes 12.
	''' </summary>
	Private m_Firstvisit_count As Integer
	''' <summary>
	''' 初診料
	''' </summary>
	Public Property [Firstvisit_count]() As Integer
		Get
			Return m_Firstvisit_count
		End Get
		Set(ByVal Value As Integer)
			m_Firstvisit_count = Value
		End Set
	End Property

	''' <summary>
	''' The first-visit group has a count and a score but no _unit field, unlike the second-visit
	''' group that follows.
	''' </summary>
	Private m_Firstvisit_score As Integer
	''' <summary>
	''' 初診料点数
	''' </summary>
	Public Property [Firstvisit_score]() As Integer
		Get
			Return m_Firstvisit_score
		End Get
		Set(ByVal Value As Integer)
			m_Firstvisit_score = Value
		End Set
	End Property

	''' <summary>
	''' The second-visit group has all three fields: unit, count and score. The class does not
	''' multiply unit by count or check that the score matches, so any relation between them is kept
	''' by whoever fills them.
	''' </summary>
	Private m_Secondvisit_unit As Integer
	''' <summary>
	''' 再診料単位
	''' </summary>
	Public Property [Secondvisit_unit]() As Integer
		Get
			Return m_Secondvisit_unit
		End Get
		Set(ByVal Value As Integer)
			m_Secondvisit_unit = Value
		End Set
	End Property

	''' <summary>
	''' The setter performs no range check, so a negative count is stored without complaint.
	''' </summary>
	Private m_Secondvisit_count As Integer
	''' <summary>
	''' 再診料
	''' </summary>
	Public Property [Secondvisit_count]() As Integer
		Get
			Return m_Secondvisit_count
		End Get
		Set(ByVal Value As Integer)
			m_Secondvisit_count = Value
		End Set
	End Property

	Private m_Secondvisit_score As Integer
	''' <summary>
	''' 再診料点数
	''' </summary>
	Public Property [Secondvisit_score]() As Integer
		Get
			Return m_Secondvisit_score
		End Get
		Set(ByVal Value As Integer)
			m_Secondvisit_score = Value
		End Set
	End Property

	''' <summary>
	''' Out_management follows the same unit, count, score shape as the second-visit group, each
	''' field set independently.
	''' </summary>
	Private m_Out_management_unit As Integer
	''' <summary>
	''' 外来医管理単位
	''' </summary>
	Public Property [Out_management_unit]() As Integer
		Get
			Return m_Out_management_unit
		End Get
		Set(ByVal Value As Integer)
			m_Out_management_unit = Value
		End Set
	End Property

	Private m_Out_management_count As Integer
	''' <summary>
	''' 外来医管理
	''' </summary>
	Public Property [Out_management_count]() As Integer
		Get
			Return m_Out_management_count
		End Get
		Set(ByVal Value As Integer)
			m_Out_management_count = Value
		End Set
	End Property

	Private m_Out_management_score As Integer
	''' <summary>
	''' 外来医管理点数
	''' </summary>
	Public Property [Out_management_score]() As Integer
		Get
			Return m_Out_management_score
		End Get
		Set(ByVal Value As Integer)
			m_Out_management_score = Value
		End Set
	End Property

	''' <summary>
	''' Overtime, Holiday and Midnight each repeat the unit, count, score shape; they are separate
	''' fields, so one record can carry non-zero values in more than one of them at once.
	''' </summary>
	Private m_Overtime_unit As Integer
	''' <summary>
	''' 時間外単位
	''' </summary>
	Public Property [Overtime_unit]() As Integer
		Get
			Return m_Overtime_unit
		End Get
		Set(ByVal Value As Integer)
			m_Overtime_unit = Value
		End Set
	End Property

	Private m_Overtime_count As Integer
	''' <summary>
	''' 時間外
	''' </summary>
	Public Property [Overtime_count]() As Integer
		Get
			Return m_Overtime_count
		End Get
		Set(ByVal Value As Integer)
			m_Overtime_count = Value
		End Set
	End Property

	Private m_Overtime_score As Integer
	''' <summary>
	''' 時間外点数
	''' </summary>
	Public Property [Overtime_score]() As Integer
		Get
			Return m_Overtime_score
		End Get
		Set(ByVal Value As Integer)
			m_Overtime_score = Value
		End Set
	End Property

	Private m_Holiday_unit As Integer
	''' <summary>
	''' 休日単位
	''' </summary>
	Public Property [Holiday_unit]() As Integer
		Get
			Return m_Holiday_unit
		End Get
		Set(ByVal Value As Integer)
			m_Holiday_unit = Value
		End Set
	End Property

	Private m_Holiday_count As Integer
	''' <summary>
	''' 休日
	''' </summary>
	Public Property [Holiday_count]() As Integer
		Get
			Return m_Holiday_count
		End Get
		Set(ByVal Value As Integer)
			m_Holiday_count = Value
		End Set
	End Property

	Private m_Holiday_score As Integer
	''' <summary>
	''' 休日点数
	''' </summary>
	Public Property [Holiday_score]() As Integer
		Get
			Return m_Holiday_score
		End Get
		Set(ByVal Value As Integer)
			m_Holiday_score = Value
		End Set
	End Property

	Private m_Midnight_unit As Integer
	''' <summary>
	''' 深夜単位
	''' </summary>
	Public Property [Midnight_unit]() As Integer
		Get
			Return m_Midnight_unit
		End Get
		Set(ByVal Value As Integer)
			m_Midnight_unit = Value
		End Set
	End Property

	Private m_Midnight_count As Integer
	''' <summary>
	''' 深夜
	''' </summary>
	Public Property [Midnight_count]() As Integer
		Get
			Return m_Midnight_count
		End Get
		Set(ByVal Value As Integer)
			m_Midnight_count = Value
		End Set
	End Property

	Private m_Midnight_score As Integer
	''' <summary>
	''' 深夜点数
	''' </summary>
	Public Property [Midnight_score]() As Integer
		Get
			Return m_Midnight_score
		End Get
		Set(ByVal Value As Integer)
			m_Midnight_score = Value
		End Set
	End Property

	''' <summary>
	''' Score-only entry: there is no unit or count field for this category, so a count cannot be
	''' recorded with it.
	''' </summary>
	Private m_Medical_management_score As Integer
	''' <summary>
	''' 医療管理料点数
	''' </summary>
	Public Property [Medical_management_score]() As Integer
		Get
			Return m_Medical_management_score
		End Get
		Set(ByVal Value As Integer)
			m_Medical_management_score = Value
		End Set
	End Property

	''' <summary>
	''' House_call, Nocturnal and Midnight_and_emergency each have a count and a score but no _unit
	''' field.
	''' </summary>
	Private m_House_call_count As Integer
	''' <summary>
	''' 往診料
	''' </summary>
	Public Property [House_call_count]() As Integer
		Get
			Return m_House_call_count
		End Get
		Set(ByVal Value As Integer)
			m_House_call_count = Value
		End Set
	End Property

	Private m_House_call_score As Integer
	''' <summary>
	''' 往診料点数
	''' </summary>
	Public Property [House_call_score]() As Integer
		Get
			Return m_House_call_score
		End Get
		Set(ByVal Value As Integer)
			m_House_call_score = Value
		End Set
	End Property

	Private m_Nocturnal_count As Integer
	''' <summary>
	''' 夜間
	''' </summary>
	Public Property [Nocturnal_count]() As Integer
		Get
			Return m_Nocturnal_count
		End Get
		Set(ByVal Value As Integer)
			m_Nocturnal_count = Value
		End Set
	End Property

	Private m_Nocturnal_score As Integer
	''' <summary>
	''' 夜間点数
	''' </summary>
	Public Property [Nocturnal_score]() As Integer
		Get
			Return m_Nocturnal_score
		End Get
		Set(ByVal Value As Integer)
			m_Nocturnal_score = Value
		End Set
	End Property

	''' <summary>
	''' Separate from the Midnight group above; setting this count or score does not change
	''' Midnight_count or Midnight_score.
	''' </summary>
	Private m_Midnight_and_emergency_count As Integer
	''' <summary>
	''' 深夜及び緊急
	''' </summary>
	Public Property [Midnight_and_emergency_count]() As Integer
		Get
			Return m_Midnight_and_emergency_count
		End Get
		Set(ByVal Value As Integer)
			m_Midnight_and_emergency_count = Value
		End Set
	End Property

	Private m_Midnight_and_emergency_score As Integer
	''' <summary>
	''' 深夜及び緊急点数
	''' </summary>
	Public Property [Midnight_and_emergency_score]() As Integer
		Get
			Return m_Midnight_and_emergency_score
		End Get
		Set(ByVal Value As Integer)
			m_Midnight_and_emergency_score = Value
		End Set
	End Property

	''' <summary>
	''' The home-medical group has a count and a score plus two further score fields,
	''' Home_other_score and Home_medicine_score; the class keeps all four apart and never totals
	''' them.
	''' </summary>
	Private m_Home_medical_count As Integer
	''' <summary>
	''' 在宅医療
	''' </summary>
	Public Property [Home_medical_count]() As Integer
		Get
			Return m_Home_medical_count
		End Get
		Set(ByVal Value As Integer)
			m_Home_medical_count = Value
		End Set
	End Property

	Private m_Home_medical_score As Integer
	''' <summary>
	''' 在宅医療点数
	''' </summary>
	Public Property [Home_medical_score]() As Integer
		Get
			Return m_Home_medical_score
		End Get
		Set(ByVal Value As Integer)
			m_Home_medical_score = Value
		End Set
	End Property

	''' <summary>
	''' A score with no count of its own, stored beside Home_medical_score rather than added into
	''' it.
	''' </summary>
	Private m_Home_other_score As Integer
	''' <summary>
	''' 在宅_点数
	''' </summary>
	Public Property [Home_other_score]() As Integer
		Get
			Return m_Home_other_score
		End Get
		Set(ByVal Value As Integer)
			m_Home_other_score = Value
		End Set
	End Property

	''' <summary>
	''' Kept apart from both Home_other_score and Home_medical_score.
	''' </summary>
	Private m_Home_medicine_score As Integer
	''' <summary>
	''' 在宅_薬剤
	''' </summary>
	Public Property [Home_medicine_score]() As Integer
		Get
			Return m_Home_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Home_medicine_score = Value
		End Set
	End Property

	''' <summary>
	''' Internal_medicine has a unit and a score but no count field, unlike Internal_dispensing
	''' below, which has all three.
	''' </summary>
	Private m_Internal_medicine_unit As Integer
	''' <summary>
	''' 内服単位
	''' </summary>
	Public Property [Internal_medicine_unit]() As Integer
		Get
			Return m_Internal_medicine_unit
		End Get
		Set(ByVal Value As Integer)
			m_Internal_medicine_unit = Value
		End Set
	End Property

	Private m_Internal_medicine_score As Integer
	''' <summary>
	''' 内服点数
	''' </summary>
	Public Property [Internal_medicine_score]() As Integer
		Get
			Return m_Internal_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Internal_medicine_score = Value
		End Set
	End Property

	''' <summary>
	''' Dispensing points are held apart from medicine points; nothing here adds
	''' Internal_dispensing_score to Internal_medicine_score.
	''' </summary>
	Private m_Internal_dispensing_unit As Integer
	''' <summary>
	''' 内服調剤単位
	''' </summary>
	Public Property [Internal_dispensing_unit]() As Integer
		Get
			Return m_Internal_dispensing_unit
		End Get
		Set(ByVal Value As Integer)
			m_Internal_dispensing_unit = Value
		End Set
	End Property

	Private m_Internal_dispensing_count As Integer
	''' <summary>
	''' 内服調剤
	''' </summary>
	Public Property [Internal_dispensing_count]() As Integer
		Get
			Return m_Internal_dispensing_count
		End Get
		Set(ByVal Value As Integer)
			m_Internal_dispensing_count = Value
		End Set
	End Property

	Private m_Internal_dispensing_score As Integer
	''' <summary>
	''' 内服調剤点数
	''' </summary>
	Public Property [Internal_dispensing_score]() As Integer
		Get
			Return m_Internal_dispensing_score
		End Get
		Set(ByVal Value As Integer)
			m_Internal_dispensing_score = Value
		End Set
	End Property

	''' <summary>
	''' Potion and External_medicine each pair a unit with a score and have no count field.
	''' </summary>
	Private m_Potion_unit As Integer
	''' <summary>
	''' 頓服単位
	''' </summary>
	Public Property [Potion_unit]() As Integer
		Get
			Return m_Potion_unit
		End Get
		Set(ByVal Value As Integer)
			m_Potion_unit = Value
		End Set
	End Property

	Private m_Potion_score As Integer
	''' <summary>
	''' 頓服点数
	''' </summary>
	Public Property [Potion_score]() As Integer
		Get
			Return m_Potion_score
		End Get
		Set(ByVal Value As Integer)
			m_Potion_score = Value
		End Set
	End Property

	Private m_External_medicine_unit As Integer
	''' <summary>
	''' 外用単位
	''' </summary>
	Public Property [External_medicine_unit]() As Integer
		Get
			Return m_External_medicine_unit
		End Get
		Set(ByVal Value As Integer)
			m_External_medicine_unit = Value
		End Set
	End Property

	Private m_External_medicine_score As Integer
	''' <summary>
	''' 外用点数
	''' </summary>
	Public Property [External_medicine_score]() As Integer
		Get
			Return m_External_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_External_medicine_score = Value
		End Set
	End Property

	''' <summary>
	''' External dispensing repeats the unit, count, score shape used for internal dispensing; the
	''' two sets of fields are unrelated in this class.
	''' </summary>
	Private m_External_dispensing_unit As Integer
	''' <summary>
	''' 外用調剤単位
	''' </summary>
	Public Property [External_dispensing_unit]() As Integer
		Get
			Return m_External_dispensing_unit
		End Get
		Set(ByVal Value As Integer)
			m_External_dispensing_unit = Value
		End Set
	End Property

	Private m_External_dispensing_count As Integer
	''' <summary>
	''' 外用調剤
	''' </summary>
	Public Property [External_dispensing_count]() As Integer
		Get
			Return m_External_dispensing_count
		End Get
		Set(ByVal Value As Integer)
			m_External_dispensing_count = Value
		End Set
	End Property

	Private m_External_dispensing_score As Integer
	''' <summary>
	''' 外用調剤点数
	''' </summary>
	Public Property [External_dispensing_score]() As Integer
		Get
			Return m_External_dispensing_score
		End Get
		Set(ByVal Value As Integer)
			m_External_dispensing_score = Value
		End Set
	End Property

	''' <summary>
	''' The Prescription group has unit, count and score, stored separately from the
	''' Prescription_note count and score further down.
	''' </summary>
	Private m_Prescription_unit As Integer
	''' <summary>
	''' 処方料単位
	''' </summary>
	Public Property [Prescription_unit]() As Integer
		Get
			Return m_Prescription_unit
		End Get
		Set(ByVal Value As Integer)
			m_Prescription_unit = Value
		End Set
	End Property

	Private m_Prescription_count As Integer
	''' <summary>
	''' 処方料
	''' </summary>
	Public Property [Prescription_count]() As Integer
		Get
			Return m_Prescription_count
		End Get
		Set(ByVal Value As Integer)
			m_Prescription_count = Value
		End Set
	End Property

	Private m_Prescription_score As Integer
	''' <summary>
	''' 処方料点数
	''' </summary>
	Public Property [Prescription_score]() As Integer
		Get
			Return m_Prescription_score
		End Get
		Set(ByVal Value As Integer)
			m_Prescription_score = Value
		End Set
	End Property

	''' <summary>
	''' Toxin count and score are their own pair; Prescription_count and Prescription_score are not
	''' adjusted when these change.
	''' </summary>
	Private m_Toxin_count As Integer
	''' <summary>
	''' 処方せん毒
	''' </summary>
	Public Property [Toxin_count]() As Integer
		Get
			Return m_Toxin_count
		End Get
		Set(ByVal Value As Integer)
			m_Toxin_count = Value
		End Set
	End Property

	Private m_Toxin_score As Integer
	''' <summary>
	''' 処方せん毒点数
	''' </summary>
	Public Property [Toxin_score]() As Integer
		Get
			Return m_Toxin_score
		End Get
		Set(ByVal Value As Integer)
			m_Toxin_score = Value
		End Set
	End Property

	''' <summary>
	''' Score-only field with no count or unit beside it.
	''' </summary>
	Private m_Basic_dispensing_score As Integer
	''' <summary>
	''' 基準調剤加算点数
	''' </summary>
	Public Property [Basic_dispensing_score]() As Integer
		Get
			Return m_Basic_dispensing_score
		End Get
		Set(ByVal Value As Integer)
			m_Basic_dispensing_score = Value
		End Set
	End Property

	''' <summary>
	''' Sc_im, Iv and Injection_other are three count-and-score pairs with no unit field; each
	''' injection group is stored on its own.
	''' </summary>
	Private m_Sc_im_count As Integer
	''' <summary>
	''' 皮下筋肉内
	''' </summary>
	Public Property [Sc_im_count]() As Integer
		Get
			Return m_Sc_im_count
		End Get
		Set(ByVal Value As Integer)
			m_Sc_im_count = Value
		End Set
	End Property

	Private m_Sc_im_score As Integer
	''' <summary>
	''' 皮下筋肉内点数
	''' </summary>
	Public Property [Sc_im_score]() As Integer
		Get
			Return m_Sc_im_score
		End Get
		Set(ByVal Value As Integer)
			m_Sc_im_score = Value
		End Set
	End Property

	Private m_Iv_count As Integer
	''' <summary>
	''' 静脈注射
	''' </summary>
	Public Property [Iv_count]() As Integer
		Get
			Return m_Iv_count
		End Get
		Set(ByVal Value As Integer)
			m_Iv_count = Value
		End Set
	End Property

	Private m_Iv_score As Integer
	''' <summary>
	''' 静脈注射点数
	''' </summary>
	Public Property [Iv_score]() As Integer
		Get
			Return m_Iv_score
		End Get
		Set(ByVal Value As Integer)
			m_Iv_score = Value
		End Set
	End Property

	Private m_Injection_other_count As Integer
	''' <summary>
	''' その他の注射
	''' </summary>
	Public Property [Injection_other_count]() As Integer
		Get
			Return m_Injection_other_count
		End Get
		Set(ByVal Value As Integer)
			m_Injection_other_count = Value
		End Set
	End Property

	Private m_Injection_other_score As Integer
	''' <summary>
	''' その他の注射点数
	''' </summary>
	Public Property [Injection_other_score]() As Integer
		Get
			Return m_Injection_other_score
		End Get
		Set(ByVal Value As Integer)
			m_Injection_other_score = Value
		End Set
	End Property

	''' <summary>
	''' From Treatment through Image_examination each category has a count, a score and a
	''' _medicine_score; the medicine score is a separate Integer, so a category's points and its
	''' medicine points are stored apart and not added together here.
	''' </summary>
	Private m_Treatment_count As Integer
	''' <summary>
	''' 処置
	''' </summary>
	Public Property [Treatment_count]() As Integer
		Get
			Return m_Treatment_count
		End Get
		Set(ByVal Value As Integer)
			m_Treatment_count = Value
		End Set
	End Property

	Private m_Treatment_score As Integer
	''' <summary>
	''' 処置点数
	''' </summary>
	Public Property [Treatment_score]() As Integer
		Get
			Return m_Treatment_score
		End Get
		Set(ByVal Value As Integer)
			m_Treatment_score = Value
		End Set
	End Property

	Private m_Treatment_medicine_score As Integer
	''' <summary>
	''' 処置_点数
	''' </summary>
	Public Property [Treatment_medicine_score]() As Integer
		Get
			Return m_Treatment_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Treatment_medicine_score = Value
		End Set
	End Property

	''' <summary>
	''' Operation uses the same three-field shape as Treatment: count, score, medicine score.
	''' </summary>
	Private m_Operation_count As Integer
	''' <summary>
	''' 手術
	''' </summary>
	Public Property [Operation_count]() As Integer
		Get
			Return m_Operation_count
		End Get
		Set(ByVal Value As Integer)
			m_Operation_count = Value
		End Set
	End Property

	Private m_Operation_score As Integer
	''' <summary>
	''' 手術点数
	''' </summary>
	Public Property [Operation_score]() As Integer
		Get
			Return m_Operation_score
		End Get
		Set(ByVal Value As Integer)
			m_Operation_score = Value
		End Set
	End Property

	Private m_Operation_medicine_score As Integer
	''' <summary>
	''' 手術_点数
	''' </summary>
	Public Property [Operation_medicine_score]() As Integer
		Get
			Return m_Operation_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Operation_medicine_score = Value
		End Set
	End Property

	Private m_Anesthesia_count As Integer
	''' <summary>
	''' 麻酔
	''' </summary>
	Public Property [Anesthesia_count]() As Integer
		Get
			Return m_Anesthesia_count
		End Get
		Set(ByVal Value As Integer)
			m_Anesthesia_count = Value
		End Set
	End Property

	Private m_Anesthesia_score As Integer
	''' <summary>
	''' 麻酔点数
	''' </summary>
	Public Property [Anesthesia_score]() As Integer
		Get
			Return m_Anesthesia_score
		End Get
		Set(ByVal Value As Integer)
			m_Anesthesia_score = Value
		End Set
	End Property

	Private m_Anesthesia_medicine_score As Integer
	''' <summary>
	''' 麻酔_点数
	''' </summary>
	Public Property [Anesthesia_medicine_score]() As Integer
		Get
			Return m_Anesthesia_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Anesthesia_medicine_score = Value
		End Set
	End Property

	''' <summary>
	''' Inspection and Pathology repeat that shape; each field defaults to 0, so a category never
	''' assigned reads as zero points rather than as missing.
	''' </summary>
	Private m_Inspection_count As Integer
	''' <summary>
	''' 検査
	''' </summary>
	Public Property [Inspection_count]() As Integer
		Get
			Return m_Inspection_count
		End Get
		Set(ByVal Value As Integer)
			m_Inspection_count = Value
		End Set
	End Property

	Private m_Inspection_score As Integer
	''' <summary>
	''' 検査点数
	''' </summary>
	Public Property [Inspection_score]() As Integer
		Get
			Return m_Inspection_score
		End Get
		Set(ByVal Value As Integer)
			m_Inspection_score = Value
		End Set
	End Property

	Private m_Inspection_medicine_score As Integer
	''' <summary>
	''' 検査_点数
	''' </summary>
	Public Property [Inspection_medicine_score]() As Integer
		Get
			Return m_Inspection_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Inspection_medicine_score = Value
		End Set
	End Property

	Private m_Pathology_count As Integer
	''' <summary>
	''' 病理
	''' </summary>
	Public Property [Pathology_count]() As Integer
		Get
			Return m_Pathology_count
		End Get
		Set(ByVal Value As Integer)
			m_Pathology_count = Value
		End Set
	End Property

	Private m_Pathology_score As Integer
	''' <summary>
	''' 病理点数
	''' </summary>
	Public Property [Pathology_score]() As Integer
		Get
			Return m_Pathology_score
		End Get
		Set(ByVal Value As Integer)
			m_Pathology_score = Value
		End Set
	End Property

	Private m_Pathology_medicine_score As Integer
	''' <summary>
	''' 病理_点数
	''' </summary>
	Public Property [Pathology_medicine_score]() As Integer
		Get
			Return m_Pathology_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Pathology_medicine_score = Value
		End Set
	End Property

	''' <summary>
	''' Image_examination closes the run of count, score and medicine-score groups.
	''' </summary>
	Private m_Image_examination_count As Integer
	''' <summary>
	''' 画像診断
	''' </summary>
	Public Property [Image_examination_count]() As Integer
		Get
			Return m_Image_examination_count
		End Get
		Set(ByVal Value As Integer)
			m_Image_examination_count = Value
		End Set
	End Property

	Private m_Image_examination_score As Integer
	''' <summary>
	''' 画像診断点数
	''' </summary>
	Public Property [Image_examination_score]() As Integer
		Get
			Return m_Image_examination_score
		End Get
		Set(ByVal Value As Integer)
			m_Image_examination_score = Value
		End Set
	End Property

	Private m_Image_examination_medicine_score As Integer
	''' <summary>
	''' 画像診断_点数
	''' </summary>
	Public Property [Image_examination_medicine_score]() As Integer
		Get
			Return m_Image_examination_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Image_examination_medicine_score = Value
		End Set
	End Property

	''' <summary>
	''' Rehabilitation, Mental and Radiation have no count field, only a score and a _medicine_score
	''' each.
	''' </summary>
	Private m_Rehabilitation_score As Integer
	''' <summary>
	''' リハビリテーション
	''' </summary>
	Public Property [Rehabilitation_score]() As Integer
		Get
			Return m_Rehabilitation_score
		End Get
		Set(ByVal Value As Integer)
			m_Rehabilitation_score = Value
		End Set
	End Property

	Private m_Rehabilitation_medicine_score As Integer
	''' <summary>
	''' リハビリテーション_点数
	''' </summary>
	Public Property [Rehabilitation_medicine_score]() As Integer
		Get
			Return m_Rehabilitation_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Rehabilitation_medicine_score = Value
		End Set
	End Property

	Private m_Mental_score As Integer
	''' <summary>
	''' 精神
	''' </summary>
	Public Property [Mental_score]() As Integer
		Get
			Return m_Mental_score
		End Get
		Set(ByVal Value As Integer)
			m_Mental_score = Value
		End Set
	End Property

	Private m_Mental_medicine_score As Integer
	''' <summary>
	''' 精神_点数
	''' </summary>
	Public Property [Mental_medicine_score]() As Integer
		Get
			Return m_Mental_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Mental_medicine_score = Value
		End Set
	End Property

	Private m_Radiation_score As Integer
	''' <summary>
	''' 放射線治療
	''' </summary>
	Public Property [Radiation_score]() As Integer
		Get
			Return m_Radiation_score
		End Get
		Set(ByVal Value As Integer)
			m_Radiation_score = Value
		End Set
	End Property

	Private m_Radiation_medicine_score As Integer
	''' <summary>
	''' 放射線治療_点数
	''' </summary>
	Public Property [Radiation_medicine_score]() As Integer
		Get
			Return m_Radiation_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Radiation_medicine_score = Value
		End Set
	End Property

	''' <summary>
	''' Prescription_note has a count and score pair, stored apart from the Prescription group's
	''' unit, count and score.
	''' </summary>
	Private m_Prescription_note_count As Integer
	''' <summary>
	''' 処方せん
	''' </summary>
	Public Property [Prescription_note_count]() As Integer
		Get
			Return m_Prescription_note_count
		End Get
		Set(ByVal Value As Integer)
			m_Prescription_note_count = Value
		End Set
	End Property

	Private m_Prescription_note_score As Integer
	''' <summary>
	''' 処方せん点数
	''' </summary>
	Public Property [Prescription_note_score]() As Integer
		Get
			Return m_Prescription_note_score
		End Get
		Set(ByVal Value As Integer)
			m_Prescription_note_score = Value
		End Set
	End Property

	''' <summary>
	''' Other_score and Other_medicine_score carry the same summary text but are two distinct
	''' fields; assigning one leaves the other unchanged.
	''' </summary>
	Private m_Other_score As Integer
	''' <summary>
	''' その他_点数
	''' </summary>
	Public Property [Other_score]() As Integer
		Get
			Return m_Other_score
		End Get
		Set(ByVal Value As Integer)
			m_Other_score = Value
		End Set
	End Property

	Private m_Other_medicine_score As Integer
	''' <summary>
	''' その他_点数
	''' </summary>
	Public Property [Other_medicine_score]() As Integer
		Get
			Return m_Other_medicine_score
		End Get
		Set(ByVal Value As Integer)
			m_Other_medicine_score = Value
		End Set
	End Property

	''' <summary>
	''' Decimal, unlike the Integer category scores, so it can hold a fractional total such as 361.5
	''' exactly. It is a stored value, not computed from the category fields, so after a category
	''' score changes it keeps its earlier figure until reassigned. Summing the Integer scores in
	''' Integer arithmetic would throw OverflowException past 2,147,483,647 under Visual Basic's
	''' default overflow checking; converting each to Decimal first avoids that.
	''' </summary>
	Private m_Total_score As Decimal
	''' <summary>
	''' 診療行為_点数
	''' </summary>
	Public Property [Total_score]() As Decimal
		Get
			Return m_Total_score
		End Get
		Set(ByVal Value As Decimal)
			m_Total_score = Value
		End Set
	End Property

	''' <summary>
	''' Enum-typed; a fresh instance holds the enum's zero value. The setter accepts any FaultKbn
	''' value, including numbers outside the declared members if a caller casts them in, since there
	''' is no check.
	''' </summary>
	Private m_Fault_kbn As EnumsReceipt.FaultKbn
	''' <summary>
	''' 年度内
	''' 保険変更・資格喪失
	''' 後日判明
	''' 請求事由・請求年月
	''' </summary>
	Public Property [Fault_kbn]() As EnumsReceipt.FaultKbn
		Get
			Return m_Fault_kbn
		End Get
		Set(ByVal Value As EnumsReceipt.FaultKbn)
			m_Fault_kbn = Value
		End Set
	End Property

	''' <summary>
	''' A month held as a String rather than a DateTime, so no parsing or validation happens here
	''' and its format is whatever the caller assigns; nothing in this class ties it to
	''' Examination_date.
	''' </summary>
	Private m_Fault_examination_month As String
	''' <summary>
	''' 診察年月
	''' </summary>
	Public Property [Fault_examination_month]() As String
		Get
			Return m_Fault_examination_month
		End Get
		Set(ByVal Value As String)
			m_Fault_examination_month = Value
		End Set
	End Property

	''' <summary>
	''' Free String with no length check, returned as stored; defaults to Nothing.
	''' </summary>
	Private m_Remarks As String
	''' <summary>
	''' 医療機関名
	''' </summary>
	Public Property [Remarks]() As String
		Get
			Return m_Remarks
		End Get
		Set(ByVal Value As String)
			m_Remarks = Value
		End Set
	End Property

	''' <summary>
	''' Doctor_id is a separate Integer from Treatment_user_id; the class does not require them to
	''' match or differ.
	''' </summary>
	Private m_Doctor_id As Integer
	''' <summary>
	''' 医師ID
	''' </summary>
	Public Property [Doctor_id]() As Integer
		Get
			Return m_Doctor_id
		End Get
		Set(ByVal Value As Integer)
			m_Doctor_id = Value
		End Set
	End Property

	''' <summary>
	''' Enum-typed; an unassigned instance holds the enum's zero value, which may or may not be a
	''' declared member.
	''' </summary>
	Private m_Insurance_kind As EnumsReceipt.InsuranceKind
	''' <summary>
	''' レセプト容易（保険種別）
	''' </summary>
	Public Property [Insurance_kind]() As EnumsReceipt.InsuranceKind
		Get
			Return m_Insurance_kind
		End Get
		Set(ByVal Value As EnumsReceipt.InsuranceKind)
			m_Insurance_kind = Value
		End Set
	End Property

	''' <summary>
	''' Integer insurance reference defaulting to 0; only this primary one is held here, with no
	''' field for any other insurance.
	''' </summary>
	Private m_Primary_patient_insurance_id As Integer
	''' <summary>
	''' 主保険患者保険ID
	''' </summary>
	Public Property [Primary_patient_insurance_id]() As Integer
		Get
			Return m_Primary_patient_insurance_id
		End Get
		Set(ByVal Value As Integer)
			m_Primary_patient_insurance_id = Value
		End Set
	End Property

	''' <summary>
	''' Base_id and the create and update fields are not stamped automatically, so they hold
	''' whatever the loading or saving code assigns.
	''' </summary>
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
	''' Create_date and Update_date are non-nullable, so an untouched record reads DateTime.MinValue
	''' for both; no rule here makes Update_date follow Create_date.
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

	''' <summary>
	''' As the class is Serializable, binary serialization writes these private fields by name;
	''' renaming a backing field breaks reading data serialized under the old name.
	''' </summary>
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
	''' Stored like any other field; the class does not change it when other properties are set, so
	''' it reflects only explicit assignments.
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

	''' <summary>
	''' Reads through the Division_receipt_sum_id property, so code handling Model instances sees
	''' this record's key.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return Division_receipt_sum_id
		End Get
	End Property

	'New用引数なしコンストラクタ
	Public Sub New()
	End Sub
	'引数あり
	Public Sub New(ByVal division_receipt_sum_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal first_name As String, ByVal last_name As String, ByVal examination_date As DateTime, ByVal treatment_user_id As Integer, ByVal treatment_user_name As String, ByVal medical_seq As Integer, ByVal firstvisit_count As Integer, ByVal firstvisit_score As Integer, ByVal secondvisit_unit As Integer, ByVal secondvisit_count As Integer, ByVal secondvisit_score As Integer, ByVal out_management_unit As Integer, ByVal out_management_count As Integer, ByVal out_management_score As Integer, ByVal overtime_unit As Integer, ByVal overtime_count As Integer, ByVal overtime_score As Integer, ByVal holiday_unit As Integer, ByVal holiday_count As Integer, ByVal holiday_score As Integer, ByVal midnight_unit As Integer, ByVal midnight_count As Integer, ByVal midnight_score As Integer, ByVal medical_management_score As Integer, ByVal house_call_count As Integer, ByVal house_call_score As Integer, ByVal nocturnal_count As Integer, ByVal nocturnal_score As Integer, ByVal midnight_and_emergency_count As Integer, ByVal midnight_and_emergency_score As Integer, ByVal home_medical_count As Integer, ByVal home_medical_score As Integer, ByVal home_other_score As Integer, ByVal home_medicine_score As Integer, ByVal internal_medicine_unit As Integer, ByVal internal_medicine_score As Integer, ByVal internal_dispensing_unit As Integer, ByVal internal_dispensing_count As Integer, ByVal internal_dispensing_score As Integer, ByVal potion_unit As Integer, ByVal potion_score As Integer, ByVal external_medicine_unit As Integer, ByVal external_medicine_score As Integer, ByVal external_dispensing_unit As Integer, ByVal external_dispensing_count As Integer, ByVal external_dispensing_score As Integer, ByVal prescription_unit As Integer, ByVal prescription_count As Integer, ByVal prescription_score As Integer, ByVal toxin_count As Integer, ByVal toxin_score As Integer, ByVal basic_dispensing_score As Integer, ByVal sc_im_count As Integer, ByVal sc_im_score As Integer, ByVal iv_count As Integer, ByVal iv_score As Integer, ByVal injection_other_count As Integer, ByVal injection_other_score As Integer, ByVal treatment_count As Integer, ByVal treatment_score As Integer, ByVal treatment_medicine_score As Integer, ByVal operation_count As Integer, ByVal operation_score As Integer, ByVal operation_medicine_score As Integer, ByVal anesthesia_count As Integer, ByVal anesthesia_score As Integer, ByVal anesthesia_medicine_score As Integer, ByVal inspection_count As Integer, ByVal inspection_score As Integer, ByVal inspection_medicine_score As Integer, ByVal pathology_count As Integer, ByVal pathology_score As Integer, ByVal pathology_medicine_score As Integer, ByVal image_examination_count As Integer, ByVal image_examination_score As Integer, ByVal image_examination_medicine_score As Integer, ByVal rehabilitation_score As Integer, ByVal rehabilitation_medicine_score As Integer, ByVal mental_score As Integer, ByVal mental_medicine_score As Integer, ByVal radiation_score As Integer, ByVal radiation_medicine_score As Integer, ByVal prescription_note_count As Integer, ByVal prescription_note_score As Integer, ByVal other_score As Integer, ByVal other_medicine_score As Integer, ByVal total_score As Decimal, ByVal fault_kbn As EnumsReceipt.FaultKbn, ByVal fault_examination_month As String, ByVal remarks As String, ByVal doctor_id As Integer, ByVal insurance_kind As EnumsReceipt.InsuranceKind, ByVal primary_patient_insurance_id As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
	End Sub

End Class
End Namespace
