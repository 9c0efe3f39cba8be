' Serializable business form of Models.Division_work, a work line carrying Division_work_sum_id,
' which is the key name of Division_work_sum. It can be built empty, from values or from a schema
' row. The Serializable attribute lets formatters that honour it write the object's fields, and
' those formatters also need the Models base class to be serializable. Both filled constructors
' set every property in one order and then call InitializeClass.
Namespace Business
    <Serializable()> _
    Public Class Division_work
        Inherits Models.Division_work

#Region "Constructors"

        Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        ''' <summary>
        ''' Suryo is an Integer here, unlike the Decimal Suryo of Division_set_line, so fractional
        ''' amounts belong in Quantity. With Option Strict off, a Decimal 2.5 passed as suryo is
        ''' converted with banker's rounding and stored as 2.
        ''' </summary>
        Public Sub New(division_work_id As Integer, division_work_sum_id As Integer, rennum As Integer, syoho_kbn As Common.Enums.ShohoKbn, division_code As String, master_code As String, master_kind As String, suryo As Integer, quantity As Decimal, tensu As Decimal, input_comment As String, input_1 As String, input_2 As String, input_3 As String, input_4 As String, generic_flg As Boolean, mix_flg As Boolean, disp_suryo As Decimal, disp_unit_code As Integer, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Integer, bunkatsu1 As Decimal, bunkatsu2 As Decimal, bunkatsu3 As Decimal)

            MyBase.New()
            Me.Division_work_id = division_work_id
            Me.Division_work_sum_id = division_work_sum_id
            Me.Rennum = rennum
            Me.Syoho_kbn = syoho_kbn
            Me.Division_code = division_code
            Me.Master_code = master_code
            Me.Master_kind = master_kind
            ' Suryo and Quantity are stored separately, and neither is derived from the other.
            Me.Suryo = suryo
            Me.Quantity = quantity
            Me.Tensu = tensu
            Me.Input_comment = input_comment
            Me.Input_1 = input_1
            Me.Input_2 = input_2
            Me.Input_3 = input_3
            Me.Input_4 = input_4
            Me.Generic_flg = generic_flg
            Me.Mix_flg = mix_flg
            Me.Disp_suryo = disp_suryo
            Me.Disp_unit_code = disp_unit_code
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' data_state is an Integer parameter rather than the DataState enum that some sibling
            ' classes use.
            Me.Data_state = data_state
            ' Bunkatsu1, Bunkatsu2 and Bunkatsu3 are assigned after the audit fields and stored as
            ' given. Nothing checks that they add up to Quantity or Suryo.
            Me.Bunkatsu1 = bunkatsu1
            Me.Bunkatsu2 = bunkatsu2
            Me.Bunkatsu3 = bunkatsu3

            InitializeClass()
        End Sub

        ''' <summary>
        ''' The row form copies the same columns in the same order, including the three Bunkatsu
        ''' values. A Nothing row fails on the first read, after MyBase.New has run.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Division_workRow)

            MyBase.New()
            Me.Division_work_id = row.Division_work_id
            Me.Division_work_sum_id = row.Division_work_sum_id
            Me.Rennum = row.Rennum
            Me.Syoho_kbn = row.Syoho_kbn
            Me.Division_code = row.Division_code
            Me.Master_code = row.Master_code
            Me.Master_kind = row.Master_kind
            Me.Suryo = row.Suryo
            Me.Quantity = row.Quantity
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
            Me.Bunkatsu1 = row.Bunkatsu1
            Me.Bunkatsu2 = row.Bunkatsu2
            Me.Bunkatsu3 = row.Bunkatsu3

            InitializeClass()
        End Sub

#End Region '"Constructors"
        Private Sub InitializeClass()
        End Sub

    End Class
End Namespace
