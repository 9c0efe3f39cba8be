' Business-layer CourseCount that adds nothing to FENDAZA.Models.CourseCount except construction
' code. An instance is either created empty, with defaults left to InitializeClass and the base
' model, or filled from the values passed to the second constructor.
Imports System

Imports FENDAZA.Common.Format
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Business

    Public Class CourseCount
        Inherits FENDAZA.Models.CourseCount


#Region " constructor "

        ''' <summary>
        ''' Only this constructor calls InitializeClass, so defaults placed there reach empty
        ''' instances but not those built from explicit values.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Sets the inherited properties from the arguments with no range or consistency checks, so
        ''' dates, counts and Data_state are stored exactly as passed.
        ''' </summary>
        Public Sub New(ByVal course_id As Integer, ByVal patient_id As Integer, ByVal treatment_id As Integer, ByVal amount As Decimal, ByVal contract_count As Decimal, ByVal all_count As Decimal, ByVal contract_date As DateTime, ByVal start_date As DateTime, ByVal expire_date As DateTime, ByVal treatment_count As Decimal, ByVal amount_true As Decimal, ByVal amount_refund As Decimal, ByVal course_end_flag As Boolean, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState, ByVal reservation_count As Decimal)
            Me.Course_id = course_id
            Me.Patient_id = patient_id
            Me.Treatment_id = treatment_id
            Me.Amount = amount
            Me.Contract_count = contract_count
            Me.All_count = all_count
            Me.Contract_date = contract_date
            Me.Start_date = start_date
            Me.Expire_date = expire_date
            Me.Treatment_count = treatment_count
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
            Me.Reservation_count = reservation_count
        End Sub

        ''' <summary>
        ''' Still empty, so a new instance keeps whatever initial values the base model gives its
        ''' properties.
        ''' </summary>
        Private Sub InitializeClass()
            'デフォルト値の設定
        End Sub

#End Region

    End Class

End Namespace
