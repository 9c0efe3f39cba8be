' Wraps FENDAZA.Models.Medical_record_category for the Business layer. It can be built empty, from
' seventeen explicit values, or from a Medical_record_categoryRow. It adds a ToString override
' that shows the category name when one is set.
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' The base type is fully qualified because, inside Namespace Business, the bare name would
    ''' resolve to this class itself.
    ''' </summary>
    Public Class Medical_record_category
        Inherits FENDAZA.Models.Medical_record_category

#Region "Constructors"
        Public Sub New()
            Call InitializeClass()
        End Sub
        ''' <summary>
        ''' Copies all seventeen arguments positionally onto the inherited properties. Several
        ''' adjacent Integer parameters, such as Treatment_user_id through Seq, can be swapped
        ''' without a compile error.
        ''' </summary>
        Public Sub New( _
            ByVal medical_record_category_id As Integer, _
            ByVal medical_record_category_name As String, _
            ByVal insurance_flag As Boolean, _
            ByVal treatment_user_id As Integer, _
            ByVal default_template As Integer, _
            ByVal seq As Integer, _
            ByVal expire_date As Date, _
            ByVal overlay As Integer, _
            ByVal account_to_title As Boolean, _
            ByVal back_color As Integer, _
            ByVal fore_color As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)

            Me.Medical_record_category_id = medical_record_category_id
            Me.Medical_record_category_name = medical_record_category_name
            Me.Insurance_flag = insurance_flag
            Me.Treatment_user_id = treatment_user_id
            Me.Default_template = default_template
            Me.Seq = seq
            Me.Expire_date = expire_date
            Me.Overlay = overlay
            Me.Account_to_title = account_to_title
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
        ''' Reads the same seventeen properties from the row, in the same order as the positional
        ''' constructor. There is no null check here, and InitializeClass is not run.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Medical_record_categoryRow)
            Me.Medical_record_category_id = row.Medical_record_category_id
            Me.Medical_record_category_name = row.Medical_record_category_name
            Me.Insurance_flag = row.Insurance_flag
            Me.Treatment_user_id = row.Treatment_user_id
            Me.Default_template = row.Default_template
            Me.Seq = row.Seq
            Me.Expire_date = row.Expire_date
            Me.Overlay = row.Overlay
            Me.Account_to_title = row.Account_to_title
            Me.Back_color = row.Back_color
            Me.Fore_color = row.Fore_color
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub
        Private Sub InitializeClass()

        End Sub
#End Region

        ''' <summary>
        ''' Returns Medical_record_category_name when it holds text. When the name is Nothing or an
        ''' empty string, it falls back to whatever the base class returns. For example, a name of
        ''' "Dental" displays as "Dental", while a blank name shows the base result instead of an
        ''' empty line.
        ''' </summary>
        Public Overrides Function ToString() As String
            If String.IsNullOrEmpty(Me.Medical_record_category_name) Then
                Return MyBase.ToString()
            Else
                Return Me.Medical_record_category_name
            End If
        End Function

    End Class
End Namespace
