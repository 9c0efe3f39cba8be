' Gives the Models.Division_receipt_View record three ways to be created: with base defaults, from
' a full list of values, or by copying a schema row field for field. Both filled constructors
' assign the same properties in the same order and finish with InitializeClass, which runs last so
' anything placed there sees the populated values. Division_receipt_sum_id has the same key name
' as Division_receipt_sum_view, and the value is copied without checking that such a record
' exists.
Namespace Business
    Public Class Division_receipt_View
        Inherits Models.Division_receipt_View

#Region "Constructors"

        Sub New()

            ' The parameterless form leaves every property at whatever
            ' Models.Division_receipt_View sets by default.
            MyBase.New()
            InitializeClass()

        End Sub

        Public Sub New(division_receipt_id As Integer, division_receipt_sum_id As Integer, zainum As Integer, rennum As Integer, division_category As Common.EnumsReceipt.divisionCategory, syoho_kbn As Common.Enums.ShohoKbn, division_code As String, treatment_user_name As String, master_code As String, master_kind As String, suryo As Decimal, AUTO_KBN As String, tensu_discrimination As String, tensu As Decimal, input_comment As String, input_1 As String, input_2 As String, input_3 As String, input_4 As String, start_date As Date, end_date As Date, medical_name As String, medical_no As String, kikaku_name As String, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            MyBase.New()
            Me.Division_receipt_id = division_receipt_id
            Me.Division_receipt_sum_id = division_receipt_sum_id
            ' Zainum and Rennum are copied as given, and no ordering or uniqueness among lines is
            ' enforced here.
            Me.Zainum = zainum
            Me.Rennum = rennum
            Me.Division_category = division_category
            Me.Syoho_kbn = syoho_kbn
            Me.Division_code = division_code
            Me.Treatment_user_name = treatment_user_name
            Me.Master_code = master_code
            Me.Master_kind = master_kind
            ' Suryo and Tensu are Decimal and stored independently, so Tensu is not computed from
            ' Suryo or from the master code.
            Me.Suryo = suryo
            ' The parameter is spelled exactly like its property, so Me. on the left is what makes
            ' this write the property; without it, the parameter would be assigned to itself.
            Me.AUTO_KBN = AUTO_KBN
            Me.Tensu_discrimination = tensu_discrimination
            Me.Tensu = tensu
            Me.Input_comment = input_comment
            Me.Input_1 = input_1
            Me.Input_2 = input_2
            Me.Input_3 = input_3
            Me.Input_4 = input_4
            ' Start_date and End_date are plain Date values, and nothing checks that Start_date
            ' falls on or before End_date.
            Me.Start_date = start_date
            Me.End_date = end_date
            Me.Medical_name = medical_name
            Me.Medical_no = medical_no
            Me.Kikaku_name = kikaku_name
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

            InitializeClass()
        End Sub

        ''' <summary>
        ''' A Nothing row throws NullReferenceException on the first read below, after MyBase.New
        ''' has already run.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Division_receipt_ViewRow)

            MyBase.New()
            Me.Division_receipt_id = row.Division_receipt_id
            Me.Division_receipt_sum_id = row.Division_receipt_sum_id
            Me.Zainum = row.Zainum
            Me.Rennum = row.Rennum
            Me.Division_category = row.Division_category
            Me.Syoho_kbn = row.Syoho_kbn
            Me.Division_code = row.Division_code
            Me.Treatment_user_name = row.Treatment_user_name
            Me.Master_code = row.Master_code
            Me.Master_kind = row.Master_kind
            Me.Suryo = row.Suryo
            Me.AUTO_KBN = row.AUTO_KBN
            Me.Tensu_discrimination = row.Tensu_discrimination
            Me.Tensu = row.Tensu
            Me.Input_comment = row.Input_comment
            Me.Input_1 = row.Input_1
            Me.Input_2 = row.Input_2
            Me.Input_3 = row.Input_3
            Me.Input_4 = row.Input_4
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date
            Me.Medical_name = row.Medical_name
            Me.Medical_no = row.Medical_no
            Me.Kikaku_name = row.Kikaku_name
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

            InitializeClass()
        End Sub

#End Region '"Constructors"
        Private Sub InitializeClass()
        End Sub

    End Class
End Namespace
