' Business object for a patient image record. Alongside the shared audit columns it carries a file
' name, photo date, tag, memo, an extra path and a thumbnail id. It can be created empty or filled
' from 14 explicit values or from a schema row. Both filling constructors copy the values as
' given, with no path joining, trimming or checks on the strings.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_patient_imageテーブルのビジネスオブジェクト
    ''' </summary>
	Public Class Patient_image
		Inherits FENDAZA.Models.Patient_image
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		''' <summary>
		''' image_id and thumbnail_id are adjacent Integer parameters, so swapping them at a call
		''' site compiles without warning.
		''' </summary>
		Public Sub New( _
			ByVal image_id As Integer, _
			ByVal thumbnail_id As Integer, _
			ByVal file_name As String, _
			ByVal photo_date As Date, _
			ByVal tag As String, _
			ByVal memo As String, _
			ByVal patient_id As Integer, _
			ByVal extra_path As String, _
			ByVal base_id As Integer, _
			ByVal create_date As Date, _
			ByVal create_user_id As Integer, _
			ByVal update_date As Date, _
			ByVal update_user_id As Integer, _
			ByVal data_state As FENDAZA.Common.Enums.DataState _
		)
			Call MyBase.New()
			
			Me.Image_id = image_id
			Me.Thumbnail_id = thumbnail_id
			Me.File_name = file_name
			Me.Photo_date = photo_date
			Me.Tag = tag
			Me.Memo = memo
			Me.Patient_id = patient_id
			Me.Extra_path = extra_path
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			Me.Data_state = data_state
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_imageRow)
			Call MyBase.New()
						
			' Whatever the row returns for File_name, Tag, Memo and Extra_path is stored
			' unchanged.
			Me.Image_id = row.Image_id
			Me.Thumbnail_id = row.Thumbnail_id
			Me.File_name = row.File_name
			Me.Photo_date = row.Photo_date
			Me.Tag = row.Tag
			Me.Memo = row.Memo
			Me.Patient_id = row.Patient_id
			Me.Extra_path = row.Extra_path
			Me.Base_id = row.Base_id
			Me.Create_date = row.Create_date
			Me.Create_user_id = row.Create_user_id
			Me.Update_date = row.Update_date
			Me.Update_user_id = row.Update_user_id
			Me.Data_state = row.Data_state
		End Sub

		Private Sub InitializeClass()
		End Sub
	End Class
End Namespace
