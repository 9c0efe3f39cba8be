' Adapts the shared Staff model for the business layer: an instance is built empty, from
' twenty-five explicit values, or from a Schema StaffRow, and each path copies fields one to one
' without conversion. ToString exposes the staff name, so the object can stand in for its display
' text. Only the parameterless constructor runs InitializeClass, so setup placed there is skipped
' by the other two.
Namespace Business

    Public Class Staff

#Region " Declarations "
        Inherits FENDAZA.Models.Staff

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Produces an object whose properties hold the base class defaults, as InitializeClass has
        ''' no body.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Assigns each argument to the inherited property of the same name with no range or null
        ''' checks; Show_patient_form1 and Show_patient_form2 are typed as the Common.Enums
        ''' PatientChildForm1 and PatientChildForm2 enums rather than integers.
        ''' </summary>
        Public Sub New( _
           ByVal staff_id As Integer, _
           ByVal staff_name As String, _
           ByVal short_name As String, _
           ByVal user_name As String, _
           ByVal password As String, _
           ByVal position_id As Integer, _
           ByVal power_id As Integer, _
           ByVal reservation_layout_id As Integer, _
           ByVal madokuno As String, _
           ByVal mask_flag As Boolean, _
           ByVal show_patient_form1 As Common.Enums.PatientChildForm1, _
           ByVal show_patient_form2 As Common.Enums.PatientChildForm2, _
           ByVal staff_name_kana As String, _
           ByVal seq As Integer, _
           ByVal expire_date As DateTime, _
           ByVal img_comp_cols As Integer, _
           ByVal img_comp_rows As Integer, _
           ByVal back_color As Integer, _
           ByVal fore_color As Integer, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Staff_id = staff_id
           Me.Staff_name = staff_name
           Me.Short_name = short_name
           Me.User_name = user_name
           Me.Password = password
           Me.Position_id = position_id
           Me.Power_id = power_id
           Me.Reservation_layout_id = reservation_layout_id
           Me.Madokuno = madokuno
           Me.Mask_flag = mask_flag
           Me.Show_patient_form1 = show_patient_form1
           Me.Show_patient_form2 = show_patient_form2
           Me.Staff_name_kana = staff_name_kana
           Me.Seq = seq
           Me.Expire_date = expire_date
           ' Img_comp_cols and Img_comp_rows are stored as given; nothing here checks that they
           ' are positive.
           Me.Img_comp_cols = img_comp_cols
           Me.Img_comp_rows = img_comp_rows
           Me.Back_color = back_color
           Me.Fore_color = fore_color
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Copies the same twenty-five values from a Schema StaffRow; a Nothing row fails on the
        ''' first column read, and InitializeClass is not run on this path.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.StaffRow)

           Me.Staff_id = row.Staff_id
           Me.Staff_name = row.Staff_name
           Me.Short_name = row.Short_name
           Me.User_name = row.User_name
           Me.Password = row.Password
           Me.Position_id = row.Position_id
           Me.Power_id = row.Power_id
           Me.Reservation_layout_id = row.Reservation_layout_id
           Me.Madokuno = row.Madokuno
           Me.Mask_flag = row.Mask_flag
           Me.Show_patient_form1 = row.Show_patient_form1
           Me.Show_patient_form2 = row.Show_patient_form2
           Me.Staff_name_kana = row.Staff_name_kana
           Me.Seq = row.Seq
           Me.Expire_date = row.Expire_date
           Me.Img_comp_cols = row.Img_comp_cols
           Me.Img_comp_rows = row.Img_comp_rows
           Me.Back_color = row.Back_color
           Me.Fore_color = row.Fore_color
           Me.Base_id = row.Base_id
           Me.Create_date = row.Create_date
           Me.Create_user_id = row.Create_user_id
           Me.Update_date = row.Update_date
           Me.Update_user_id = row.Update_user_id
           Me.Data_state = row.Data_state

        End Sub


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "
        ''' <summary>
        ''' Returns the inherited Staff_name as is, so string formatting or a list control without a
        ''' display member shows the staff name, and a Nothing name yields Nothing.
        ''' </summary>
        Public Overrides Function ToString() As String
           Return MyBase.Staff_name
        End Function
#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
