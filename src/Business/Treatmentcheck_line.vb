' Builds a treatment-check line object on top of the inherited Treatmentcheck_line model, which
' holds all the stored members. There are three ways to build it: empty, from one argument per
' value, or copied column by column from a Schema.Treatmentcheck_lineRow. Only the parameterless
' path runs InitializeClass. The argument and row paths fill the same twenty-four members in the
' same order, so a member added to the model has to be added to both lists to be filled either
' way. Nothing is checked, converted or derived on the way in.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' Because this class inherits the model, an instance can be passed wherever the model type is
    ''' expected, and it adds no members of its own.
    ''' </summary>
    Public Class Treatmentcheck_line
        Inherits FENDAZA.Models.Treatmentcheck_line

        '------------------------------------------------------------------------------------
        '
        '                       Treatmentcheck_line Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' The model's constructor runs implicitly before this line. InitializeClass has no
            ' statements, so a line built here keeps whatever defaults the model gives it.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal treatmentcheck_line_id As Integer, _
            ByVal treatmentcheck_id As Integer, _
            ByVal treatmentcheck_item_kbn As Integer, _
            ByVal treatment_id As Integer, _
            ByVal course_id As Integer, _
            ByVal goods_id As Integer, _
            ByVal actions_id As Integer, _
            ByVal quantity As Decimal, _
            ByVal amount As Decimal, _
            ByVal no_tax_flag As Boolean, _
            ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, _
            ByVal amount_before As Decimal, _
            ByVal discount_rate As Decimal, _
            ByVal discount_amount As Decimal, _
            ByVal amount_other As Decimal, _
            ByVal staff1_id As Integer, _
            ByVal staff2_id As Integer, _
            ByVal seq As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

            ' The Me. prefix is required on every assignment. VB names are not case sensitive, so
            ' each parameter hides the inherited member of the same name. Without the prefix the
            ' line would assign the parameter to itself and leave the member untouched.
            Me.Treatmentcheck_line_id = treatmentcheck_line_id
            Me.Treatmentcheck_id = treatmentcheck_id
            Me.Treatmentcheck_item_kbn = treatmentcheck_item_kbn
            Me.Treatment_id = treatment_id
            Me.Course_id = course_id
            Me.Goods_id = goods_id
            Me.Actions_id = actions_id
            Me.Quantity = quantity
            ' Amount is taken as passed, not computed from the other money values. For example,
            ' amount_before 1000 with discount_amount 100 and amount 1000 is kept exactly like
            ' that, so the caller must supply a consistent set.
            Me.Amount = amount
            Me.No_tax_flag = no_tax_flag
            ' course_account_kbn arrives typed as the enum, while treatmentcheck_item_kbn stays a
            ' plain Integer. Neither is range-checked here.
            Me.Course_account_kbn = course_account_kbn
            Me.Amount_before = amount_before
            Me.Discount_rate = discount_rate
            Me.Discount_amount = discount_amount
            Me.Amount_other = amount_other
            ' The two staff ids are independent, so the same id in both, or zero in either, is
            ' stored unchanged.
            Me.Staff1_id = staff1_id
            Me.Staff2_id = staff2_id
            Me.Seq = seq
            Me.Base_id = base_id
            ' Date is a value type, so a caller cannot hand in a null date. Passing Nothing yields
            ' Date.MinValue, which is stored like any other date.
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Treatmentcheck_lineRow)
            ' Copies from the row through its own accessors without calling InitializeClass. If
            ' any accessor throws, the exception leaves this constructor and no line object is
            ' produced.
            Me.Treatmentcheck_line_id = row.Treatmentcheck_line_id
            Me.Treatmentcheck_id = row.Treatmentcheck_id
            Me.Treatmentcheck_item_kbn = row.Treatmentcheck_item_kbn
            Me.Treatment_id = row.Treatment_id
            Me.Course_id = row.Course_id
            Me.Goods_id = row.Goods_id
            Me.Actions_id = row.Actions_id
            Me.Quantity = row.Quantity
            Me.Amount = row.Amount
            Me.No_tax_flag = row.No_tax_flag
            Me.Course_account_kbn = row.Course_account_kbn
            Me.Amount_before = row.Amount_before
            Me.Discount_rate = row.Discount_rate
            Me.Discount_amount = row.Discount_amount
            Me.Amount_other = row.Amount_other
            Me.Staff1_id = row.Staff1_id
            Me.Staff2_id = row.Staff2_id
            Me.Seq = row.Seq
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Treatmentcheck_line Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Treatmentcheck_line Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
