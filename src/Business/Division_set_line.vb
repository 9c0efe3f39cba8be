' Represents one line of a division set as the business form of Models.Division_set_line. It can
' be created empty, from explicit values or from a schema row. Division_set_id has the same key
' name as Division_set and is copied without checking that such a set exists. Both filled
' constructors assign the same properties in the same order and finish with InitializeClass.
Namespace Business
    Public Class Division_set_line
        Inherits Models.Division_set_line

#Region "Constructors"

        Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        ''' <summary>
        ''' data_state arrives as a plain Integer here, while several sibling classes take
        ''' Common.Enums.DataState. This file sets no Option Strict of its own, so the project
        ''' setting decides whether the assignment below compiles and how it converts.
        ''' </summary>
        Public Sub New(division_set_line_id As Integer, division_set_id As Integer, zainum As Integer, rennum As Integer, division_category As Common.EnumsReceipt.divisionCategory, syoho_kbn As Common.Enums.ShohoKbn, division_code As String, master_code As String, master_kind As String, suryo As Decimal, tensu As Decimal, input_comment As String, input_1 As String, input_2 As String, input_3 As String, input_4 As String, generic_flg As Boolean, mix_flg As Boolean, disp_suryo As Decimal, disp_unit_code As Integer, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Integer)

            MyBase.New()
            Me.Division_set_line_id = division_set_line_id
            Me.Division_set_id = division_set_id
            ' Zainum and Rennum are copied as given, and order and uniqueness among lines are not
            ' enforced here.
            Me.Zainum = zainum
            Me.Rennum = rennum
            Me.Division_category = division_category
            Me.Syoho_kbn = syoho_kbn
            Me.Division_code = division_code
            Me.Master_code = master_code
            Me.Master_kind = master_kind
            ' Suryo, Tensu and Disp_suryo are all Decimal and independent, and none is computed
            ' from another. Disp_suryo 2.5 with Suryo 5 is stored as exactly those values.
            Me.Suryo = suryo
            Me.Tensu = tensu
            Me.Input_comment = input_comment
            Me.Input_1 = input_1
            Me.Input_2 = input_2
            Me.Input_3 = input_3
            Me.Input_4 = input_4
            ' Generic_flg and Mix_flg are separate Booleans, and nothing prevents both from being
            ' True at once.
            Me.Generic_flg = generic_flg
            Me.Mix_flg = mix_flg
            Me.Disp_suryo = disp_suryo
            ' Disp_unit_code is an Integer code paired with Disp_suryo and is copied without any
            ' lookup.
            Me.Disp_unit_code = disp_unit_code
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

            InitializeClass()
        End Sub

        ''' <summary>
        ''' A Nothing row throws NullReferenceException at the first read below, after MyBase.New
        ''' has run.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Division_set_lineRow)

            MyBase.New()
            Me.Division_set_line_id = row.Division_set_line_id
            Me.Division_set_id = row.Division_set_id
            Me.Zainum = row.Zainum
            Me.Rennum = row.Rennum
            Me.Division_category = row.Division_category
            Me.Syoho_kbn = row.Syoho_kbn
            Me.Division_code = row.Division_code
            Me.Master_code = row.Master_code
            Me.Master_kind = row.Master_kind
            Me.Suryo = row.Suryo
            Me.Tensu = row.Tensu
            Me.Input_comment = row.Input_comment
            Me.Input_1 = row.Input_1
            Me.Input_2 = row.Input_2
            Me.Input_3 = row.Input_3
            Me.Input_4 = row.Input_4
            Me.Generic_flg = row.Generic_flg
            Me.Mix_flg = row.Mix_flg
            Me.Disp_suryo = row.Disp_suryo
            Me.Disp_unit_code = row.Disp_unit_code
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
