' Serializable business form of Models.Division_work_sum, whose Division_work_sum_id key
' Division_work also carries. It can be built empty, from values or from a schema row. Formatters
' that honour the attribute also need the Models base to be serializable. Both filled constructors
' assign in one order and then call InitializeClass.
Namespace Business
    <Serializable()> _
    Public Class Division_work_sum
        Inherits Models.Division_work_sum

#Region "Constructors"

        Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        ''' <summary>
        ''' data_state is a plain Integer here, so the project's Option Strict setting decides how
        ''' it converts on assignment.
        ''' </summary>
        Public Sub New(division_work_sum_id As Integer, patient_id As Integer, medicalrecord_id As Integer, examination_date As Date, division_category As Common.EnumsReceipt.divisionCategory, treatment_user_id As Integer, receipt_created_flag As Boolean, create_division_receipt_sum_id As Integer, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Integer)

            MyBase.New()
            Me.Division_work_sum_id = division_work_sum_id
            Me.Patient_id = patient_id
            Me.Medicalrecord_id = medicalrecord_id
            Me.Examination_date = examination_date
            Me.Division_category = division_category
            Me.Treatment_user_id = treatment_user_id
            ' Receipt_created_flag and Create_division_receipt_sum_id are copied independently.
            ' Nothing ties a True flag to a non-zero id or a False flag to zero.
            Me.Receipt_created_flag = receipt_created_flag
            Me.Create_division_receipt_sum_id = create_division_receipt_sum_id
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
        Public Sub New(ByVal row As FENDAZA.Schema.Division_work_sumRow)

            MyBase.New()
            Me.Division_work_sum_id = row.Division_work_sum_id
            Me.Patient_id = row.Patient_id
            Me.Medicalrecord_id = row.Medicalrecord_id
            Me.Examination_date = row.Examination_date
            Me.Division_category = row.Division_category
            Me.Treatment_user_id = row.Treatment_user_id
            Me.Receipt_created_flag = row.Receipt_created_flag
            Me.Create_division_receipt_sum_id = row.Create_division_receipt_sum_id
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
