Namespace Schema
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Division_receipt_sumRow
        Inherits System.Data.DataRow

        Private m_Division_receipt_sumTable As Division_receipt_sumTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Division_receipt_sumTable = CType(Me.Table, Division_receipt_sumTable)
        End Sub

        Public Property Division_receipt_sum_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Division_receipt_sum_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Division_receipt_sum_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Examination_date() As Date
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Examination_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_receipt_sumTable.Examination_dateColumn) = value
            End Set
        End Property

        Public Property Treatment_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Treatment_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Treatment_user_idColumn) = value
            End Set
        End Property

        Public Property Medical_seq() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Medical_seqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Medical_seqColumn) = value
            End Set
        End Property

        Public Property Firstvisit_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Firstvisit_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Firstvisit_countColumn) = value
            End Set
        End Property

        Public Property Firstvisit_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Firstvisit_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Firstvisit_scoreColumn) = value
            End Set
        End Property

        Public Property Secondvisit_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Secondvisit_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Secondvisit_unitColumn) = value
            End Set
        End Property

        Public Property Secondvisit_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Secondvisit_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Secondvisit_countColumn) = value
            End Set
        End Property

        Public Property Secondvisit_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Secondvisit_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Secondvisit_scoreColumn) = value
            End Set
        End Property

        Public Property Out_management_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Out_management_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Out_management_unitColumn) = value
            End Set
        End Property

        Public Property Out_management_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Out_management_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Out_management_countColumn) = value
            End Set
        End Property

        Public Property Out_management_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Out_management_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Out_management_scoreColumn) = value
            End Set
        End Property

        Public Property Overtime_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Overtime_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Overtime_unitColumn) = value
            End Set
        End Property

        Public Property Overtime_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Overtime_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Overtime_countColumn) = value
            End Set
        End Property

        Public Property Overtime_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Overtime_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Overtime_scoreColumn) = value
            End Set
        End Property

        Public Property Holiday_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Holiday_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Holiday_unitColumn) = value
            End Set
        End Property

        Public Property Holiday_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Holiday_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Holiday_countColumn) = value
            End Set
        End Property

        Public Property Holiday_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Holiday_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Holiday_scoreColumn) = value
            End Set
        End Property

        Public Property Midnight_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Midnight_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Midnight_unitColumn) = value
            End Set
        End Property

        Public Property Midnight_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Midnight_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Midnight_countColumn) = value
            End Set
        End Property

        Public Property Midnight_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Midnight_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Midnight_scoreColumn) = value
            End Set
        End Property

        Public Property Medical_management_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Medical_management_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Medical_management_scoreColumn) = value
            End Set
        End Property

        Public Property House_call_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.House_call_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.House_call_countColumn) = value
            End Set
        End Property

        Public Property House_call_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.House_call_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.House_call_scoreColumn) = value
            End Set
        End Property

        Public Property Nocturnal_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Nocturnal_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Nocturnal_countColumn) = value
            End Set
        End Property

        Public Property Nocturnal_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Nocturnal_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Nocturnal_scoreColumn) = value
            End Set
        End Property

        Public Property Midnight_and_emergency_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Midnight_and_emergency_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Midnight_and_emergency_countColumn) = value
            End Set
        End Property

        Public Property Midnight_and_emergency_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Midnight_and_emergency_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Midnight_and_emergency_scoreColumn) = value
            End Set
        End Property

        Public Property Home_medical_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Home_medical_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Home_medical_countColumn) = value
            End Set
        End Property

        Public Property Home_medical_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Home_medical_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Home_medical_scoreColumn) = value
            End Set
        End Property

        Public Property Home_other_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Home_other_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Home_other_scoreColumn) = value
            End Set
        End Property

        Public Property Home_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Home_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Home_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Internal_medicine_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Internal_medicine_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Internal_medicine_unitColumn) = value
            End Set
        End Property

        Public Property Internal_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Internal_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Internal_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Internal_dispensing_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Internal_dispensing_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Internal_dispensing_unitColumn) = value
            End Set
        End Property

        Public Property Internal_dispensing_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Internal_dispensing_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Internal_dispensing_countColumn) = value
            End Set
        End Property

        Public Property Internal_dispensing_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Internal_dispensing_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Internal_dispensing_scoreColumn) = value
            End Set
        End Property

        Public Property Potion_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Potion_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Potion_unitColumn) = value
            End Set
        End Property

        Public Property Potion_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Potion_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Potion_scoreColumn) = value
            End Set
        End Property

        Public Property External_medicine_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.External_medicine_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.External_medicine_unitColumn) = value
            End Set
        End Property

        Public Property External_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.External_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.External_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property External_dispensing_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.External_dispensing_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.External_dispensing_unitColumn) = value
            End Set
        End Property

        Public Property External_dispensing_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.External_dispensing_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.External_dispensing_countColumn) = value
            End Set
        End Property

        Public Property External_dispensing_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.External_dispensing_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.External_dispensing_scoreColumn) = value
            End Set
        End Property

        Public Property Prescription_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Prescription_unitColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Prescription_unitColumn) = value
            End Set
        End Property

        Public Property Prescription_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Prescription_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Prescription_countColumn) = value
            End Set
        End Property

        Public Property Prescription_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Prescription_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Prescription_scoreColumn) = value
            End Set
        End Property

        Public Property Toxin_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Toxin_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Toxin_countColumn) = value
            End Set
        End Property

        Public Property Toxin_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Toxin_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Toxin_scoreColumn) = value
            End Set
        End Property

        Public Property Basic_dispensing_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Basic_dispensing_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Basic_dispensing_scoreColumn) = value
            End Set
        End Property

        Public Property Sc_im_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Sc_im_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Sc_im_countColumn) = value
            End Set
        End Property

        Public Property Sc_im_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Sc_im_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Sc_im_scoreColumn) = value
            End Set
        End Property

        Public Property Iv_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Iv_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Iv_countColumn) = value
            End Set
        End Property

        Public Property Iv_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Iv_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Iv_scoreColumn) = value
            End Set
        End Property

        Public Property Injection_other_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Injection_other_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Injection_other_countColumn) = value
            End Set
        End Property

        Public Property Injection_other_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Injection_other_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Injection_other_scoreColumn) = value
            End Set
        End Property

        Public Property Treatment_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Treatment_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Treatment_countColumn) = value
            End Set
        End Property

        Public Property Treatment_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Treatment_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Treatment_scoreColumn) = value
            End Set
        End Property

        Public Property Treatment_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Treatment_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Treatment_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Operation_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Operation_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Operation_countColumn) = value
            End Set
        End Property

        Public Property Operation_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Operation_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Operation_scoreColumn) = value
            End Set
        End Property

        Public Property Operation_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Operation_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Operation_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Anesthesia_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Anesthesia_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Anesthesia_countColumn) = value
            End Set
        End Property

        Public Property Anesthesia_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Anesthesia_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Anesthesia_scoreColumn) = value
            End Set
        End Property

        Public Property Anesthesia_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Anesthesia_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Anesthesia_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Inspection_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Inspection_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Inspection_countColumn) = value
            End Set
        End Property

        Public Property Inspection_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Inspection_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Inspection_scoreColumn) = value
            End Set
        End Property

        Public Property Inspection_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Inspection_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Inspection_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Pathology_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Pathology_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Pathology_countColumn) = value
            End Set
        End Property

        Public Property Pathology_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Pathology_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Pathology_scoreColumn) = value
            End Set
        End Property

        Public Property Pathology_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Pathology_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Pathology_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Image_examination_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Image_examination_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Image_examination_countColumn) = value
            End Set
        End Property

        Public Property Image_examination_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Image_examination_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Image_examination_scoreColumn) = value
            End Set
        End Property

        Public Property Image_examination_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Image_examination_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Image_examination_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Rehabilitation_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Rehabilitation_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Rehabilitation_scoreColumn) = value
            End Set
        End Property

        Public Property Rehabilitation_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Rehabilitation_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Rehabilitation_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Mental_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Mental_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Mental_scoreColumn) = value
            End Set
        End Property

        Public Property Mental_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Mental_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Mental_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Radiation_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Radiation_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Radiation_scoreColumn) = value
            End Set
        End Property

        Public Property Radiation_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Radiation_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Radiation_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Prescription_note_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Prescription_note_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Prescription_note_countColumn) = value
            End Set
        End Property

        Public Property Prescription_note_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Prescription_note_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Prescription_note_scoreColumn) = value
            End Set
        End Property

        Public Property Other_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Other_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Other_scoreColumn) = value
            End Set
        End Property

        Public Property Other_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Other_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Other_medicine_scoreColumn) = value
            End Set
        End Property

        Public Property Total_score() As Decimal
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Total_scoreColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_receipt_sumTable.Total_scoreColumn) = value
            End Set
        End Property

        Public Property Fault_kbn() As FENDAZA.Common.EnumsReceipt.FaultKbn
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Fault_kbnColumn), FENDAZA.Common.EnumsReceipt.FaultKbn)
            End Get
            Set(ByVal value As FENDAZA.Common.EnumsReceipt.FaultKbn)
                Me(Me.m_Division_receipt_sumTable.Fault_kbnColumn) = value
            End Set
        End Property

        Public Property Fault_examination_month() As String
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Fault_examination_monthColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receipt_sumTable.Fault_examination_monthColumn) = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.RemarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receipt_sumTable.RemarksColumn) = value
            End Set
        End Property

        Public Property Doctor_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Doctor_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Doctor_idColumn) = value
            End Set
        End Property

        Public Property Insurance_combi_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Insurance_combi_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Insurance_combi_idColumn) = value
            End Set
        End Property

        Public Property Time_kbn() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Time_kbnColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Time_kbnColumn) = value
            End Set
        End Property

        Public Property Nissu_count_flg() As FENDAZA.Common.EnumsReceipt.NissuCountflg
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Nissu_count_flgColumn), FENDAZA.Common.EnumsReceipt.NissuCountflg)
            End Get
            Set(ByVal value As FENDAZA.Common.EnumsReceipt.NissuCountflg)
                Me(Me.m_Division_receipt_sumTable.Nissu_count_flgColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_receipt_sumTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_receipt_sumTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receipt_sumTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Division_receipt_sumTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Division_receipt_sumTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Division_receipt_sum_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Patient_idColumn)
        End Function

        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Examination_dateColumn)
        End Function

        Public Function IsTreatment_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Treatment_user_idColumn)
        End Function

        Public Function IsMedical_seqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Medical_seqColumn)
        End Function

        Public Function IsFirstvisit_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Firstvisit_countColumn)
        End Function

        Public Function IsFirstvisit_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Firstvisit_scoreColumn)
        End Function

        Public Function IsSecondvisit_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Secondvisit_unitColumn)
        End Function

        Public Function IsSecondvisit_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Secondvisit_countColumn)
        End Function

        Public Function IsSecondvisit_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Secondvisit_scoreColumn)
        End Function

        Public Function IsOut_management_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Out_management_unitColumn)
        End Function

        Public Function IsOut_management_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Out_management_countColumn)
        End Function

        Public Function IsOut_management_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Out_management_scoreColumn)
        End Function

        Public Function IsOvertime_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Overtime_unitColumn)
        End Function

        Public Function IsOvertime_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Overtime_countColumn)
        End Function

        Public Function IsOvertime_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Overtime_scoreColumn)
        End Function

        Public Function IsHoliday_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Holiday_unitColumn)
        End Function

        Public Function IsHoliday_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Holiday_countColumn)
        End Function

        Public Function IsHoliday_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Holiday_scoreColumn)
        End Function

        Public Function IsMidnight_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Midnight_unitColumn)
        End Function

        Public Function IsMidnight_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Midnight_countColumn)
        End Function

        Public Function IsMidnight_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Midnight_scoreColumn)
        End Function

        Public Function IsMedical_management_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Medical_management_scoreColumn)
        End Function

        Public Function IsHouse_call_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.House_call_countColumn)
        End Function

        Public Function IsHouse_call_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.House_call_scoreColumn)
        End Function

        Public Function IsNocturnal_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Nocturnal_countColumn)
        End Function

        Public Function IsNocturnal_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Nocturnal_scoreColumn)
        End Function

        Public Function IsMidnight_and_emergency_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Midnight_and_emergency_countColumn)
        End Function

        Public Function IsMidnight_and_emergency_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Midnight_and_emergency_scoreColumn)
        End Function

        Public Function IsHome_medical_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Home_medical_countColumn)
        End Function

        Public Function IsHome_medical_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Home_medical_scoreColumn)
        End Function

        Public Function IsHome_other_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Home_other_scoreColumn)
        End Function

        Public Function IsHome_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Home_medicine_scoreColumn)
        End Function

        Public Function IsInternal_medicine_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Internal_medicine_unitColumn)
        End Function

        Public Function IsInternal_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Internal_medicine_scoreColumn)
        End Function

        Public Function IsInternal_dispensing_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Internal_dispensing_unitColumn)
        End Function

        Public Function IsInternal_dispensing_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Internal_dispensing_countColumn)
        End Function

        Public Function IsInternal_dispensing_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Internal_dispensing_scoreColumn)
        End Function

        Public Function IsPotion_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Potion_unitColumn)
        End Function

        Public Function IsPotion_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Potion_scoreColumn)
        End Function

        Public Function IsExternal_medicine_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.External_medicine_unitColumn)
        End Function

        Public Function IsExternal_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.External_medicine_scoreColumn)
        End Function

        Public Function IsExternal_dispensing_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.External_dispensing_unitColumn)
        End Function

        Public Function IsExternal_dispensing_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.External_dispensing_countColumn)
        End Function

        Public Function IsExternal_dispensing_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.External_dispensing_scoreColumn)
        End Function

        Public Function IsPrescription_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Prescription_unitColumn)
        End Function

        Public Function IsPrescription_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Prescription_countColumn)
        End Function

        Public Function IsPrescription_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Prescription_scoreColumn)
        End Function

        Public Function IsToxin_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Toxin_countColumn)
        End Function

        Public Function IsToxin_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Toxin_scoreColumn)
        End Function

        Public Function IsBasic_dispensing_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Basic_dispensing_scoreColumn)
        End Function

        Public Function IsSc_im_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Sc_im_countColumn)
        End Function

        Public Function IsSc_im_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Sc_im_scoreColumn)
        End Function

        Public Function IsIv_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Iv_countColumn)
        End Function

        Public Function IsIv_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Iv_scoreColumn)
        End Function

        Public Function IsInjection_other_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Injection_other_countColumn)
        End Function

        Public Function IsInjection_other_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Injection_other_scoreColumn)
        End Function

        Public Function IsTreatment_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Treatment_countColumn)
        End Function

        Public Function IsTreatment_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Treatment_scoreColumn)
        End Function

        Public Function IsTreatment_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Treatment_medicine_scoreColumn)
        End Function

        Public Function IsOperation_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Operation_countColumn)
        End Function

        Public Function IsOperation_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Operation_scoreColumn)
        End Function

        Public Function IsOperation_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Operation_medicine_scoreColumn)
        End Function

        Public Function IsAnesthesia_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Anesthesia_countColumn)
        End Function

        Public Function IsAnesthesia_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Anesthesia_scoreColumn)
        End Function

        Public Function IsAnesthesia_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Anesthesia_medicine_scoreColumn)
        End Function

        Public Function IsInspection_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Inspection_countColumn)
        End Function

        Public Function IsInspection_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Inspection_scoreColumn)
        End Function

        Public Function IsInspection_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Inspection_medicine_scoreColumn)
        End Function

        Public Function IsPathology_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Pathology_countColumn)
        End Function

        Public Function IsPathology_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Pathology_scoreColumn)
        End Function

        Public Function IsPathology_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Pathology_medicine_scoreColumn)
        End Function

        Public Function IsImage_examination_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Image_examination_countColumn)
        End Function

        Public Function IsImage_examination_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Image_examination_scoreColumn)
        End Function

        Public Function IsImage_examination_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Image_examination_medicine_scoreColumn)
        End Function

        Public Function IsRehabilitation_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Rehabilitation_scoreColumn)
        End Function

        Public Function IsRehabilitation_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Rehabilitation_medicine_scoreColumn)
        End Function

        Public Function IsMental_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Mental_scoreColumn)
        End Function

        Public Function IsMental_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Mental_medicine_scoreColumn)
        End Function

        Public Function IsRadiation_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Radiation_scoreColumn)
        End Function

        Public Function IsRadiation_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Radiation_medicine_scoreColumn)
        End Function

        Public Function IsPrescription_note_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Prescription_note_countColumn)
        End Function

        Public Function IsPrescription_note_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Prescription_note_scoreColumn)
        End Function

        Public Function IsOther_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Other_scoreColumn)
        End Function

        Public Function IsOther_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Other_medicine_scoreColumn)
        End Function

        Public Function IsTotal_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Total_scoreColumn)
        End Function

        Public Function IsFault_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Fault_kbnColumn)
        End Function

        Public Function IsFault_examination_monthColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Fault_examination_monthColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.RemarksColumn)
        End Function

        Public Function IsDoctor_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Doctor_idColumn)
        End Function

        Public Function IsInsurance_combi_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Insurance_combi_idColumn)
        End Function

        Public Function IsTime_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Time_kbnColumn)
        End Function

        Public Function IsNissu_count_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Nissu_count_flgColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sumTable.Data_stateColumn)
        End Function

        Public Sub SetDivision_receipt_sum_idColumnNull()
            Me(Me.m_Division_receipt_sumTable.Division_receipt_sum_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Division_receipt_sumTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Division_receipt_sumTable.Examination_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_user_idColumnNull()
            Me(Me.m_Division_receipt_sumTable.Treatment_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_seqColumnNull()
            Me(Me.m_Division_receipt_sumTable.Medical_seqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFirstvisit_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Firstvisit_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFirstvisit_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Firstvisit_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSecondvisit_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.Secondvisit_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSecondvisit_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Secondvisit_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSecondvisit_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Secondvisit_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOut_management_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.Out_management_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOut_management_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Out_management_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOut_management_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Out_management_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOvertime_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.Overtime_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOvertime_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Overtime_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOvertime_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Overtime_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHoliday_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.Holiday_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHoliday_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Holiday_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHoliday_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Holiday_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.Midnight_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Midnight_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Midnight_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_management_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Medical_management_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHouse_call_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.House_call_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHouse_call_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.House_call_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNocturnal_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Nocturnal_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNocturnal_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Nocturnal_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_and_emergency_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Midnight_and_emergency_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_and_emergency_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Midnight_and_emergency_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_medical_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Home_medical_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_medical_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Home_medical_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_other_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Home_other_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Home_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInternal_medicine_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.Internal_medicine_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInternal_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Internal_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInternal_dispensing_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.Internal_dispensing_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInternal_dispensing_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Internal_dispensing_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInternal_dispensing_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Internal_dispensing_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPotion_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.Potion_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPotion_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Potion_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_medicine_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.External_medicine_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.External_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_dispensing_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.External_dispensing_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_dispensing_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.External_dispensing_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_dispensing_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.External_dispensing_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_unitColumnNull()
            Me(Me.m_Division_receipt_sumTable.Prescription_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Prescription_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Prescription_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToxin_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Toxin_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToxin_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Toxin_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBasic_dispensing_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Basic_dispensing_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSc_im_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Sc_im_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSc_im_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Sc_im_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIv_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Iv_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIv_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Iv_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInjection_other_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Injection_other_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInjection_other_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Injection_other_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Treatment_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Treatment_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Treatment_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOperation_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Operation_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOperation_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Operation_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOperation_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Operation_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAnesthesia_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Anesthesia_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAnesthesia_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Anesthesia_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAnesthesia_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Anesthesia_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Inspection_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Inspection_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Inspection_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPathology_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Pathology_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPathology_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Pathology_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPathology_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Pathology_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetImage_examination_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Image_examination_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetImage_examination_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Image_examination_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetImage_examination_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Image_examination_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRehabilitation_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Rehabilitation_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRehabilitation_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Rehabilitation_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMental_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Mental_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMental_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Mental_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRadiation_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Radiation_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRadiation_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Radiation_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_note_countColumnNull()
            Me(Me.m_Division_receipt_sumTable.Prescription_note_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_note_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Prescription_note_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Other_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Other_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTotal_scoreColumnNull()
            Me(Me.m_Division_receipt_sumTable.Total_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFault_kbnColumnNull()
            Me(Me.m_Division_receipt_sumTable.Fault_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFault_examination_monthColumnNull()
            Me(Me.m_Division_receipt_sumTable.Fault_examination_monthColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(Me.m_Division_receipt_sumTable.RemarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDoctor_idColumnNull()
            Me(Me.m_Division_receipt_sumTable.Doctor_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInsurance_combi_idColumnNull()
            Me(Me.m_Division_receipt_sumTable.Insurance_combi_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTime_kbnColumnNull()
            Me(Me.m_Division_receipt_sumTable.Time_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNissu_count_flgColumnNull()
            Me(Me.m_Division_receipt_sumTable.Nissu_count_flgColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Division_receipt_sumTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Division_receipt_sumTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Division_receipt_sumTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Division_receipt_sumTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Division_receipt_sumTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Division_receipt_sumTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
