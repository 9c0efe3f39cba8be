' Three ways are given to build a record on the inherited model: empty, from one argument per
' field, or copied field by field from a schema row. All field storage lives in the inherited
' model, and this class only assigns its properties, in the same order in both filling
' constructors. Only the parameterless constructor runs InitializeClass, so setup placed there
' does not reach objects built from values or rows. Option Strict On type-checks every assignment
' below at compile time. If a column's type changes in the row or the model, the build breaks
' instead of the value converting silently.
Option Strict On
Option Explicit On

Imports FENDAZA.Schema
Imports FENDAZA.Base
Imports FENDAZA.Common.Enums

Namespace Business
	''' <summary>
	''' [脱毛カルテ]
	''' </summary>
	Public Class Datsumo_karte_v6
		Inherits FENDAZA.Models.Datsumo_karte_v6


#Region "Constructors"

		''' <summary>
		''' Used when a blank record is wanted. Fields keep whatever defaults the base model gives
		''' them, and then InitializeClass runs.
		''' </summary>
		Public Sub New()
			MyBase.New()
			Me.InitializeClass()
		End Sub

		''' <summary>
		''' Takes one argument per property and stores each one unchanged, with no validation,
		''' trimming or defaulting. The audit fields are set exactly as passed, so callers must
		''' supply them rather than expect them to be stamped here.
		''' </summary>
		Public Sub New(ByVal patient_no As Integer, ByVal bui As Integer, ByVal seq As Integer, ByVal plan As String, ByVal examination_date As Date, ByVal count As String, ByVal shiyopoint As Integer, ByVal zanpoint As Integer, ByVal shosyakankaku As String, ByVal hatsumohutosa As String, ByVal hatsumomitsudo As String, ByVal hosseki As String, ByVal mounouen As String, ByVal hihuiro As String, ByVal hiyake As String, ByVal test1 As String, ByVal keanahosseki1 As String, ByVal hihuhosseki1 As String, ByVal test2 As String, ByVal keanahosseki2 As String, ByVal hihuhosseki2 As String, ByVal test3 As String, ByVal keanahosseki3 As String, ByVal hihuhosseki3 As String, ByVal honshosya As String, ByVal hosseki2 As String, ByVal boushin As String, ByVal totsu As String, ByVal biko As String, ByVal shosyajikan As String, ByVal jikaishosya As String, ByVal jikaihiduke As Date, ByVal doctor As Integer, ByVal nurse1 As Integer, ByVal nurse2 As Integer, ByVal kusuri As String, ByVal kusuriryou As String, ByVal karteari As String, ByVal ml_ope_code As Integer, ByVal ml_part_code As Integer, ByVal ml_biko As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
			MyBase.New()
			Me.Patient_no = patient_no
			Me.Bui = bui
			Me.Seq = seq
			Me.Plan = plan
			Me.Examination_date = examination_date
			Me.Count = count
			Me.Shiyopoint = shiyopoint
			Me.Zanpoint = zanpoint
			Me.Shosyakankaku = shosyakankaku
			Me.Hatsumohutosa = hatsumohutosa
			Me.Hatsumomitsudo = hatsumomitsudo
			Me.Hosseki = hosseki
			Me.Mounouen = mounouen
			Me.Hihuiro = hihuiro
			Me.Hiyake = hiyake
			Me.Test1 = test1
			Me.Keanahosseki1 = keanahosseki1
			Me.Hihuhosseki1 = hihuhosseki1
			Me.Test2 = test2
			Me.Keanahosseki2 = keanahosseki2
			Me.Hihuhosseki2 = hihuhosseki2
			Me.Test3 = test3
			Me.Keanahosseki3 = keanahosseki3
			Me.Hihuhosseki3 = hihuhosseki3
			Me.Honshosya = honshosya
			Me.Hosseki2 = hosseki2
			Me.Boushin = boushin
			Me.Totsu = totsu
			Me.Biko = biko
			Me.Shosyajikan = shosyajikan
			Me.Jikaishosya = jikaishosya
			Me.Jikaihiduke = jikaihiduke
			Me.Doctor = doctor
			Me.Nurse1 = nurse1
			Me.Nurse2 = nurse2
			Me.Kusuri = kusuri
			Me.Kusuriryou = kusuriryou
			Me.Karteari = karteari
			Me.Ml_ope_code = ml_ope_code
			Me.Ml_part_code = ml_part_code
			Me.Ml_biko = ml_biko
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			' Data_state is copied as given, so an object built this way carries whatever state
			' the caller names instead of one chosen by this class.
			Me.Data_state = data_state
		End Sub

		''' <summary>
		''' Copies every column of the row onto the matching property. A row that is Nothing fails
		''' with a NullReferenceException at the first read, after MyBase.New has run but before any
		''' property is set.
		''' </summary>
		Public Sub New(ByVal row As Datsumo_karte_v6Row)
			MyBase.New()
			Me.Patient_no = row.Patient_no
			Me.Bui = row.Bui
			Me.Seq = row.Seq
			Me.Plan = row.Plan
			Me.Examination_date = row.Examination_date
			Me.Count = row.Count
			Me.Shiyopoint = row.Shiyopoint
			Me.Zanpoint = row.Zanpoint
			Me.Shosyakankaku = row.Shosyakankaku
			Me.Hatsumohutosa = row.Hatsumohutosa
			Me.Hatsumomitsudo = row.Hatsumomitsudo
			Me.Hosseki = row.Hosseki
			Me.Mounouen = row.Mounouen
			Me.Hihuiro = row.Hihuiro
			Me.Hiyake = row.Hiyake
			Me.Test1 = row.Test1
			Me.Keanahosseki1 = row.Keanahosseki1
			Me.Hihuhosseki1 = row.Hihuhosseki1
			Me.Test2 = row.Test2
			Me.Keanahosseki2 = row.Keanahosseki2
			Me.Hihuhosseki2 = row.Hihuhosseki2
			Me.Test3 = row.Test3
			Me.Keanahosseki3 = row.Keanahosseki3
			Me.Hihuhosseki3 = row.Hihuhosseki3
			Me.Honshosya = row.Honshosya
			Me.Hosseki2 = row.Hosseki2
			Me.Boushin = row.Boushin
			Me.Totsu = row.Totsu
			Me.Biko = row.Biko
			Me.Shosyajikan = row.Shosyajikan
			Me.Jikaishosya = row.Jikaishosya
			Me.Jikaihiduke = row.Jikaihiduke
			Me.Doctor = row.Doctor
			Me.Nurse1 = row.Nurse1
			Me.Nurse2 = row.Nurse2
			Me.Kusuri = row.Kusuri
			Me.Kusuriryou = row.Kusuriryou
			Me.Karteari = row.Karteari
			Me.Ml_ope_code = row.Ml_ope_code
			Me.Ml_part_code = row.Ml_part_code
			Me.Ml_biko = row.Ml_biko
			Me.Base_id = row.Base_id
			Me.Create_date = row.Create_date
			Me.Create_user_id = row.Create_user_id
			Me.Update_date = row.Update_date
			Me.Update_user_id = row.Update_user_id
			Me.Data_state = row.Data_state
		End Sub

		''' <summary>
		''' Empty hook that only the parameterless constructor calls. The other two constructors
		''' skip it.
		''' </summary>
		Private Sub InitializeClass()

		End Sub

#End Region


	End Class

End Namespace
