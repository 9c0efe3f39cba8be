' Business-layer receipt record built on the inherited model, created empty, from thirty-two
' arguments, or from a schema row giving the same thirty-two properties. Both filling constructors
' list the properties in the same order, with Bunkatsu1 to Bunkatsu3 last after Data_state, so a
' new property needs a line in each and a matching parameter position.
Namespace Business
    Public Class Division_receipt
        Inherits FENDAZA.Models.Division_receipt

#Region "Constructor"

        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Many String and Decimal parameters sit next to each other, so a call that swaps two of
        ''' the same type still compiles; passing arguments by name avoids this.
        ''' </summary>
        Public Sub New(division_receipt_id As Integer, division_receipt_sum_id As Integer, zainum As Integer, rennum As Integer,
            division_category As Common.EnumsReceipt.divisionCategory, syoho_kbn As Common.Enums.ShohoKbn, division_code As String,
            master_code As String, master_kind As String, suryo As Decimal, AUTO_KBN As String, tensu_discrimination As String,
            tensu As Decimal, amount As Decimal, input_comment As String, input_1 As String, input_2 As String, input_3 As String,
            input_4 As String, generic_flg As Boolean, mix_flg As Boolean,
            disp_suryo As Decimal, disp_unit_code As Integer,
            base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date,
            update_user_id As Integer, data_state As Common.Enums.DataState, bunkatsu1 As Decimal, bunkatsu2 As Decimal, bunkatsu3 As Decimal)

            Me.Division_receipt_id = division_receipt_id
            Me.Division_receipt_sum_id = division_receipt_sum_id
            Me.Zainum = zainum
            Me.Rennum = rennum
            ' Division_category comes from Common.EnumsReceipt while Syoho_kbn comes from
            ' Common.Enums, so they are two separate enum types.
            Me.Division_category = division_category
            Me.Syoho_kbn = syoho_kbn
            Me.Division_code = division_code
            Me.Master_code = master_code
            Me.Master_kind = master_kind
            Me.Suryo = suryo
            ' AUTO_KBN keeps its upper-case name, and Me. is what separates the property from the
            ' parameter of the same spelling.
            Me.AUTO_KBN = AUTO_KBN
            Me.Tensu_discrimination = tensu_discrimination
            ' Tensu and Amount are both stored as passed; Amount is not computed from Tensu or
            ' Suryo here.
            Me.Tensu = tensu
            Me.Amount = amount
            Me.Input_comment = input_comment
            Me.Input_1 = input_1
            Me.Input_2 = input_2
            Me.Input_3 = input_3
            Me.Input_4 = input_4
            Me.Generic_flg = generic_flg
            Me.Mix_flg = mix_flg
            ' Disp_suryo and Disp_unit_code are stored apart from Suryo, and no conversion between
            ' the two quantities happens in this class.
            Me.Disp_suryo = disp_suryo
            Me.Disp_unit_code = disp_unit_code
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
            ' Bunkatsu1 to Bunkatsu3 are stored without any check that they relate to Suryo or to
            ' each other.
            Me.Bunkatsu1 = bunkatsu1
            Me.Bunkatsu2 = bunkatsu2
            Me.Bunkatsu3 = bunkatsu3
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Division_receiptRow)

            ' row is read with no Nothing check, so a Nothing row throws NullReferenceException
            ' before any property is set.
            Me.Division_receipt_id = row.Division_receipt_id
            Me.Division_receipt_sum_id = row.Division_receipt_sum_id
            Me.Zainum = row.Zainum
            Me.Rennum = row.Rennum
            Me.Division_category = row.Division_category
            Me.Syoho_kbn = row.Syoho_kbn
            Me.Division_code = row.Division_code
            Me.Master_code = row.Master_code
            Me.Master_kind = row.Master_kind
            Me.Suryo = row.Suryo
            Me.AUTO_KBN = row.AUTO_KBN
            Me.Tensu_discrimination = row.Tensu_discrimination
            Me.Tensu = row.Tensu
            Me.Amount = row.Amount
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

        End Sub

#End Region

#Region "PrivateMethod"

        Private Sub InitializeClass()


        End Sub

#End Region


    End Class
End Namespace
