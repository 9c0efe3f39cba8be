Namespace Schema
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Division_receipt_sum_viewTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private m_Division_receipt_sum_idColumn As Global.System.Data.DataColumn
        
        Private m_Patient_idColumn As Global.System.Data.DataColumn
        
        Private m_Medical_noColumn As Global.System.Data.DataColumn
        
        Private m_First_nameColumn As Global.System.Data.DataColumn
        
        Private m_Last_nameColumn As Global.System.Data.DataColumn
        
        Private m_Examination_dateColumn As Global.System.Data.DataColumn
        
        Private m_Treatment_user_idColumn As Global.System.Data.DataColumn
        
        Private m_Treatment_user_nameColumn As Global.System.Data.DataColumn
        
        Private m_Medical_seqColumn As Global.System.Data.DataColumn
        
        Private m_Firstvisit_countColumn As Global.System.Data.DataColumn
        
        Private m_Firstvisit_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Secondvisit_unitColumn As Global.System.Data.DataColumn
        
        Private m_Secondvisit_countColumn As Global.System.Data.DataColumn
        
        Private m_Secondvisit_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Out_management_unitColumn As Global.System.Data.DataColumn
        
        Private m_Out_management_countColumn As Global.System.Data.DataColumn
        
        Private m_Out_management_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Overtime_unitColumn As Global.System.Data.DataColumn
        
        Private m_Overtime_countColumn As Global.System.Data.DataColumn
        
        Private m_Overtime_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Holiday_unitColumn As Global.System.Data.DataColumn
        
        Private m_Holiday_countColumn As Global.System.Data.DataColumn
        
        Private m_Holiday_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Midnight_unitColumn As Global.System.Data.DataColumn
        
        Private m_Midnight_countColumn As Global.System.Data.DataColumn
        
        Private m_Midnight_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Medical_management_scoreColumn As Global.System.Data.DataColumn
        
        Private m_House_call_countColumn As Global.System.Data.DataColumn
        
        Private m_House_call_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Nocturnal_countColumn As Global.System.Data.DataColumn
        
        Private m_Nocturnal_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Midnight_and_emergency_countColumn As Global.System.Data.DataColumn
        
        Private m_Midnight_and_emergency_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Home_medical_countColumn As Global.System.Data.DataColumn
        
        Private m_Home_medical_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Home_other_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Home_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Internal_medicine_unitColumn As Global.System.Data.DataColumn
        
        Private m_Internal_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Internal_dispensing_unitColumn As Global.System.Data.DataColumn
        
        Private m_Internal_dispensing_countColumn As Global.System.Data.DataColumn
        
        Private m_Internal_dispensing_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Potion_unitColumn As Global.System.Data.DataColumn
        
        Private m_Potion_scoreColumn As Global.System.Data.DataColumn
        
        Private m_External_medicine_unitColumn As Global.System.Data.DataColumn
        
        Private m_External_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_External_dispensing_unitColumn As Global.System.Data.DataColumn
        
        Private m_External_dispensing_countColumn As Global.System.Data.DataColumn
        
        Private m_External_dispensing_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Prescription_unitColumn As Global.System.Data.DataColumn
        
        Private m_Prescription_countColumn As Global.System.Data.DataColumn
        
        Private m_Prescription_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Toxin_countColumn As Global.System.Data.DataColumn
        
        Private m_Toxin_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Basic_dispensing_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Sc_im_countColumn As Global.System.Data.DataColumn
        
        Private m_Sc_im_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Iv_countColumn As Global.System.Data.DataColumn
        
        Private m_Iv_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Injection_other_countColumn As Global.System.Data.DataColumn
        
        Private m_Injection_other_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Treatment_countColumn As Global.System.Data.DataColumn
        
        Private m_Treatment_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Treatment_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Operation_countColumn As Global.System.Data.DataColumn
        
        Private m_Operation_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Operation_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Anesthesia_countColumn As Global.System.Data.DataColumn
        
        Private m_Anesthesia_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Anesthesia_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Inspection_countColumn As Global.System.Data.DataColumn
        
        Private m_Inspection_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Inspection_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Pathology_countColumn As Global.System.Data.DataColumn
        
        Private m_Pathology_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Pathology_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Image_examination_countColumn As Global.System.Data.DataColumn
        
        Private m_Image_examination_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Image_examination_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Rehabilitation_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Rehabilitation_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Mental_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Mental_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Radiation_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Radiation_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Prescription_note_countColumn As Global.System.Data.DataColumn
        
        Private m_Prescription_note_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Other_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Other_medicine_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Total_scoreColumn As Global.System.Data.DataColumn
        
        Private m_Fault_kbnColumn As Global.System.Data.DataColumn
        
        Private m_Fault_examination_monthColumn As Global.System.Data.DataColumn
        
        Private m_RemarksColumn As Global.System.Data.DataColumn
        
        Private m_Doctor_idColumn As Global.System.Data.DataColumn
        
        Private m_Insurance_kindColumn As Global.System.Data.DataColumn
        
        Private m_Primary_patient_insurance_idColumn As Global.System.Data.DataColumn
        
        Private m_Base_idColumn As Global.System.Data.DataColumn
        
        Private m_Create_dateColumn As Global.System.Data.DataColumn
        
        Private m_Create_user_idColumn As Global.System.Data.DataColumn
        
        Private m_Update_dateColumn As Global.System.Data.DataColumn
        
        Private m_Update_user_idColumn As Global.System.Data.DataColumn
        
        Private m_Data_stateColumn As Global.System.Data.DataColumn
        
        Friend Sub New()
            MyBase.New("Division_receipt_sum_viewTable")
            Me.InitClass
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <>  _
                        table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As Division_receipt_sum_viewRow
            Get
                Return CType(Me.Rows(index),Division_receipt_sum_viewRow)
            End Get
        End Property
        
        Friend ReadOnly Property Division_receipt_sum_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Division_receipt_sum_idColumn
            End Get
        End Property
        
        Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property
        
        Friend ReadOnly Property Medical_noColumn() As Global.System.Data.DataColumn
            Get
                Return m_Medical_noColumn
            End Get
        End Property
        
        Friend ReadOnly Property First_nameColumn() As Global.System.Data.DataColumn
            Get
                Return m_First_nameColumn
            End Get
        End Property
        
        Friend ReadOnly Property Last_nameColumn() As Global.System.Data.DataColumn
            Get
                Return m_Last_nameColumn
            End Get
        End Property
        
        Friend ReadOnly Property Examination_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Examination_dateColumn
            End Get
        End Property
        
        Friend ReadOnly Property Treatment_user_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Treatment_user_idColumn
            End Get
        End Property
        
        Friend ReadOnly Property Treatment_user_nameColumn() As Global.System.Data.DataColumn
            Get
                Return m_Treatment_user_nameColumn
            End Get
        End Property
        
        Friend ReadOnly Property Medical_seqColumn() As Global.System.Data.DataColumn
            Get
                Return m_Medical_seqColumn
            End Get
        End Property
        
        Friend ReadOnly Property Firstvisit_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Firstvisit_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Firstvisit_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Firstvisit_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Secondvisit_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_Secondvisit_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property Secondvisit_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Secondvisit_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Secondvisit_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Secondvisit_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Out_management_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_Out_management_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property Out_management_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Out_management_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Out_management_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Out_management_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Overtime_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_Overtime_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property Overtime_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Overtime_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Overtime_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Overtime_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Holiday_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_Holiday_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property Holiday_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Holiday_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Holiday_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Holiday_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Midnight_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_Midnight_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property Midnight_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Midnight_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Midnight_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Midnight_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Medical_management_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Medical_management_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property House_call_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_House_call_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property House_call_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_House_call_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Nocturnal_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Nocturnal_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Nocturnal_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Nocturnal_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Midnight_and_emergency_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Midnight_and_emergency_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Midnight_and_emergency_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Midnight_and_emergency_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Home_medical_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Home_medical_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Home_medical_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Home_medical_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Home_other_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Home_other_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Home_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Home_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Internal_medicine_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_Internal_medicine_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property Internal_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Internal_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Internal_dispensing_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_Internal_dispensing_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property Internal_dispensing_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Internal_dispensing_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Internal_dispensing_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Internal_dispensing_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Potion_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_Potion_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property Potion_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Potion_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property External_medicine_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_External_medicine_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property External_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_External_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property External_dispensing_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_External_dispensing_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property External_dispensing_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_External_dispensing_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property External_dispensing_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_External_dispensing_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Prescription_unitColumn() As Global.System.Data.DataColumn
            Get
                Return m_Prescription_unitColumn
            End Get
        End Property
        
        Friend ReadOnly Property Prescription_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Prescription_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Prescription_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Prescription_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Toxin_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Toxin_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Toxin_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Toxin_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Basic_dispensing_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Basic_dispensing_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Sc_im_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Sc_im_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Sc_im_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Sc_im_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Iv_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Iv_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Iv_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Iv_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Injection_other_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Injection_other_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Injection_other_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Injection_other_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Treatment_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Treatment_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Treatment_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Treatment_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Treatment_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Treatment_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Operation_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Operation_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Operation_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Operation_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Operation_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Operation_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Anesthesia_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Anesthesia_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Anesthesia_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Anesthesia_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Anesthesia_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Anesthesia_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Inspection_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Inspection_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Inspection_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Inspection_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Inspection_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Inspection_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Pathology_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Pathology_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Pathology_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Pathology_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Pathology_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Pathology_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Image_examination_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Image_examination_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Image_examination_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Image_examination_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Image_examination_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Image_examination_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Rehabilitation_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Rehabilitation_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Rehabilitation_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Rehabilitation_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Mental_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Mental_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Mental_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Mental_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Radiation_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Radiation_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Radiation_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Radiation_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Prescription_note_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Prescription_note_countColumn
            End Get
        End Property
        
        Friend ReadOnly Property Prescription_note_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Prescription_note_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Other_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Other_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Other_medicine_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Other_medicine_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Total_scoreColumn() As Global.System.Data.DataColumn
            Get
                Return m_Total_scoreColumn
            End Get
        End Property
        
        Friend ReadOnly Property Fault_kbnColumn() As Global.System.Data.DataColumn
            Get
                Return m_Fault_kbnColumn
            End Get
        End Property
        
        Friend ReadOnly Property Fault_examination_monthColumn() As Global.System.Data.DataColumn
            Get
                Return m_Fault_examination_monthColumn
            End Get
        End Property
        
        Friend ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return m_RemarksColumn
            End Get
        End Property
        
        Friend ReadOnly Property Doctor_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Doctor_idColumn
            End Get
        End Property
        
        Friend ReadOnly Property Insurance_kindColumn() As Global.System.Data.DataColumn
            Get
                Return m_Insurance_kindColumn
            End Get
        End Property
        
        Friend ReadOnly Property Primary_patient_insurance_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_patient_insurance_idColumn
            End Get
        End Property
        
        Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Base_idColumn
            End Get
        End Property
        
        Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Create_dateColumn
            End Get
        End Property
        
        Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Create_user_idColumn
            End Get
        End Property
        
        Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Update_dateColumn
            End Get
        End Property
        
        Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Update_user_idColumn
            End Get
        End Property
        
        Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Data_stateColumn
            End Get
        End Property
        
        Public Sub AddDivision_receipt_sum_viewRow(ByVal row As Division_receipt_sum_viewRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function FindByPrimaryKey(ByVal division_receipt_sum_id As Integer) As Division_receipt_sum_viewRow
            Return CType(Me.Rows.Find(New Object() {division_receipt_sum_id}),Division_receipt_sum_viewRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Division_receipt_sum_viewTable = CType(MyBase.Clone,Division_receipt_sum_viewTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Division_receipt_sum_viewTable
        End Function
        
        Friend Sub InitVars()
            m_Division_receipt_sum_idColumn = MyBase.Columns("Division_receipt_sum_id")
            m_Patient_idColumn = MyBase.Columns("Patient_id")
            m_Medical_noColumn = MyBase.Columns("Medical_no")
            m_First_nameColumn = MyBase.Columns("First_name")
            m_Last_nameColumn = MyBase.Columns("Last_name")
            m_Examination_dateColumn = MyBase.Columns("Examination_date")
            m_Treatment_user_idColumn = MyBase.Columns("Treatment_user_id")
            m_Treatment_user_nameColumn = MyBase.Columns("Treatment_user_name")
            m_Medical_seqColumn = MyBase.Columns("Medical_seq")
            m_Firstvisit_countColumn = MyBase.Columns("Firstvisit_count")
            m_Firstvisit_scoreColumn = MyBase.Columns("Firstvisit_score")
            m_Secondvisit_unitColumn = MyBase.Columns("Secondvisit_unit")
            m_Secondvisit_countColumn = MyBase.Columns("Secondvisit_count")
            m_Secondvisit_scoreColumn = MyBase.Columns("Secondvisit_score")
            m_Out_management_unitColumn = MyBase.Columns("Out_management_unit")
            m_Out_management_countColumn = MyBase.Columns("Out_management_count")
            m_Out_management_scoreColumn = MyBase.Columns("Out_management_score")
            m_Overtime_unitColumn = MyBase.Columns("Overtime_unit")
            m_Overtime_countColumn = MyBase.Columns("Overtime_count")
            m_Overtime_scoreColumn = MyBase.Columns("Overtime_score")
            m_Holiday_unitColumn = MyBase.Columns("Holiday_unit")
            m_Holiday_countColumn = MyBase.Columns("Holiday_count")
            m_Holiday_scoreColumn = MyBase.Columns("Holiday_score")
            m_Midnight_unitColumn = MyBase.Columns("Midnight_unit")
            m_Midnight_countColumn = MyBase.Columns("Midnight_count")
            m_Midnight_scoreColumn = MyBase.Columns("Midnight_score")
            m_Medical_management_scoreColumn = MyBase.Columns("Medical_management_score")
            m_House_call_countColumn = MyBase.Columns("House_call_count")
            m_House_call_scoreColumn = MyBase.Columns("House_call_score")
            m_Nocturnal_countColumn = MyBase.Columns("Nocturnal_count")
            m_Nocturnal_scoreColumn = MyBase.Columns("Nocturnal_score")
            m_Midnight_and_emergency_countColumn = MyBase.Columns("Midnight_and_emergency_count")
            m_Midnight_and_emergency_scoreColumn = MyBase.Columns("Midnight_and_emergency_score")
            m_Home_medical_countColumn = MyBase.Columns("Home_medical_count")
            m_Home_medical_scoreColumn = MyBase.Columns("Home_medical_score")
            m_Home_other_scoreColumn = MyBase.Columns("Home_other_score")
            m_Home_medicine_scoreColumn = MyBase.Columns("Home_medicine_score")
            m_Internal_medicine_unitColumn = MyBase.Columns("Internal_medicine_unit")
            m_Internal_medicine_scoreColumn = MyBase.Columns("Internal_medicine_score")
            m_Internal_dispensing_unitColumn = MyBase.Columns("Internal_dispensing_unit")
            m_Internal_dispensing_countColumn = MyBase.Columns("Internal_dispensing_count")
            m_Internal_dispensing_scoreColumn = MyBase.Columns("Internal_dispensing_score")
            m_Potion_unitColumn = MyBase.Columns("Potion_unit")
            m_Potion_scoreColumn = MyBase.Columns("Potion_score")
            m_External_medicine_unitColumn = MyBase.Columns("External_medicine_unit")
            m_External_medicine_scoreColumn = MyBase.Columns("External_medicine_score")
            m_External_dispensing_unitColumn = MyBase.Columns("External_dispensing_unit")
            m_External_dispensing_countColumn = MyBase.Columns("External_dispensing_count")
            m_External_dispensing_scoreColumn = MyBase.Columns("External_dispensing_score")
            m_Prescription_unitColumn = MyBase.Columns("Prescription_unit")
            m_Prescription_countColumn = MyBase.Columns("Prescription_count")
            m_Prescription_scoreColumn = MyBase.Columns("Prescription_score")
            m_Toxin_countColumn = MyBase.Columns("Toxin_count")
            m_Toxin_scoreColumn = MyBase.Columns("Toxin_score")
            m_Basic_dispensing_scoreColumn = MyBase.Columns("Basic_dispensing_score")
            m_Sc_im_countColumn = MyBase.Columns("Sc_im_count")
            m_Sc_im_scoreColumn = MyBase.Columns("Sc_im_score")
            m_Iv_countColumn = MyBase.Columns("Iv_count")
            m_Iv_scoreColumn = MyBase.Columns("Iv_score")
            m_Injection_other_countColumn = MyBase.Columns("Injection_other_count")
            m_Injection_other_scoreColumn = MyBase.Columns("Injection_other_score")
            m_Treatment_countColumn = MyBase.Columns("Treatment_count")
            m_Treatment_scoreColumn = MyBase.Columns("Treatment_score")
            m_Treatment_medicine_scoreColumn = MyBase.Columns("Treatment_medicine_score")
            m_Operation_countColumn = MyBase.Columns("Operation_count")
            m_Operation_scoreColumn = MyBase.Columns("Operation_score")
            m_Operation_medicine_scoreColumn = MyBase.Columns("Operation_medicine_score")
            m_Anesthesia_countColumn = MyBase.Columns("Anesthesia_count")
            m_Anesthesia_scoreColumn = MyBase.Columns("Anesthesia_score")
            m_Anesthesia_medicine_scoreColumn = MyBase.Columns("Anesthesia_medicine_score")
            m_Inspection_countColumn = MyBase.Columns("Inspection_count")
            m_Inspection_scoreColumn = MyBase.Columns("Inspection_score")
            m_Inspection_medicine_scoreColumn = MyBase.Columns("Inspection_medicine_score")
            m_Pathology_countColumn = MyBase.Columns("Pathology_count")
            m_Pathology_scoreColumn = MyBase.Columns("Pathology_score")
            m_Pathology_medicine_scoreColumn = MyBase.Columns("Pathology_medicine_score")
            m_Image_examination_countColumn = MyBase.Columns("Image_examination_count")
            m_Image_examination_scoreColumn = MyBase.Columns("Image_examination_score")
            m_Image_examination_medicine_scoreColumn = MyBase.Columns("Image_examination_medicine_score")
            m_Rehabilitation_scoreColumn = MyBase.Columns("Rehabilitation_score")
            m_Rehabilitation_medicine_scoreColumn = MyBase.Columns("Rehabilitation_medicine_score")
            m_Mental_scoreColumn = MyBase.Columns("Mental_score")
            m_Mental_medicine_scoreColumn = MyBase.Columns("Mental_medicine_score")
            m_Radiation_scoreColumn = MyBase.Columns("Radiation_score")
            m_Radiation_medicine_scoreColumn = MyBase.Columns("Radiation_medicine_score")
            m_Prescription_note_countColumn = MyBase.Columns("Prescription_note_count")
            m_Prescription_note_scoreColumn = MyBase.Columns("Prescription_note_score")
            m_Other_scoreColumn = MyBase.Columns("Other_score")
            m_Other_medicine_scoreColumn = MyBase.Columns("Other_medicine_score")
            m_Total_scoreColumn = MyBase.Columns("Total_score")
            m_Fault_kbnColumn = MyBase.Columns("Fault_kbn")
            m_Fault_examination_monthColumn = MyBase.Columns("Fault_examination_month")
            m_RemarksColumn = MyBase.Columns("Remarks")
            m_Doctor_idColumn = MyBase.Columns("Doctor_id")
            m_Insurance_kindColumn = MyBase.Columns("Insurance_kind")
            m_Primary_patient_insurance_idColumn = MyBase.Columns("Primary_patient_insurance_id")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub
        
        Friend Sub InitClass()
            m_Division_receipt_sum_idColumn = New Global.System.Data.DataColumn("Division_receipt_sum_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Division_receipt_sum_idColumn)
            m_Division_receipt_sum_idColumn.AllowDBNull = false
            m_Division_receipt_sum_idColumn.Caption = "Division_receipt_sum_id"
            m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = true
            m_Patient_idColumn.Caption = "Patient_id"
            m_Medical_noColumn = New Global.System.Data.DataColumn("Medical_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Medical_noColumn)
            m_Medical_noColumn.AllowDBNull = true
            m_Medical_noColumn.Caption = "Medical_no"
            m_First_nameColumn = New Global.System.Data.DataColumn("First_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_First_nameColumn)
            m_First_nameColumn.AllowDBNull = true
            m_First_nameColumn.Caption = "First_name"
            m_Last_nameColumn = New Global.System.Data.DataColumn("Last_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Last_nameColumn)
            m_Last_nameColumn.AllowDBNull = true
            m_Last_nameColumn.Caption = "Last_name"
            m_Examination_dateColumn = New Global.System.Data.DataColumn("Examination_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Examination_dateColumn)
            m_Examination_dateColumn.AllowDBNull = true
            m_Examination_dateColumn.Caption = "Examination_date"
            m_Treatment_user_idColumn = New Global.System.Data.DataColumn("Treatment_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_user_idColumn)
            m_Treatment_user_idColumn.AllowDBNull = true
            m_Treatment_user_idColumn.Caption = "Treatment_user_id"
            m_Treatment_user_nameColumn = New Global.System.Data.DataColumn("Treatment_user_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_user_nameColumn)
            m_Treatment_user_nameColumn.AllowDBNull = true
            m_Treatment_user_nameColumn.Caption = "Treatment_user_name"
            m_Medical_seqColumn = New Global.System.Data.DataColumn("Medical_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Medical_seqColumn)
            m_Medical_seqColumn.AllowDBNull = true
            m_Medical_seqColumn.Caption = "Medical_seq"
            m_Firstvisit_countColumn = New Global.System.Data.DataColumn("Firstvisit_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Firstvisit_countColumn)
            m_Firstvisit_countColumn.AllowDBNull = true
            m_Firstvisit_countColumn.Caption = "Firstvisit_count"
            m_Firstvisit_scoreColumn = New Global.System.Data.DataColumn("Firstvisit_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Firstvisit_scoreColumn)
            m_Firstvisit_scoreColumn.AllowDBNull = true
            m_Firstvisit_scoreColumn.Caption = "Firstvisit_score"
            m_Secondvisit_unitColumn = New Global.System.Data.DataColumn("Secondvisit_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Secondvisit_unitColumn)
            m_Secondvisit_unitColumn.AllowDBNull = true
            m_Secondvisit_unitColumn.Caption = "Secondvisit_unit"
            m_Secondvisit_countColumn = New Global.System.Data.DataColumn("Secondvisit_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Secondvisit_countColumn)
            m_Secondvisit_countColumn.AllowDBNull = true
            m_Secondvisit_countColumn.Caption = "Secondvisit_count"
            m_Secondvisit_scoreColumn = New Global.System.Data.DataColumn("Secondvisit_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Secondvisit_scoreColumn)
            m_Secondvisit_scoreColumn.AllowDBNull = true
            m_Secondvisit_scoreColumn.Caption = "Secondvisit_score"
            m_Out_management_unitColumn = New Global.System.Data.DataColumn("Out_management_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Out_management_unitColumn)
            m_Out_management_unitColumn.AllowDBNull = true
            m_Out_management_unitColumn.Caption = "Out_management_unit"
            m_Out_management_countColumn = New Global.System.Data.DataColumn("Out_management_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Out_management_countColumn)
            m_Out_management_countColumn.AllowDBNull = true
            m_Out_management_countColumn.Caption = "Out_management_count"
            m_Out_management_scoreColumn = New Global.System.Data.DataColumn("Out_management_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Out_management_scoreColumn)
            m_Out_management_scoreColumn.AllowDBNull = true
            m_Out_management_scoreColumn.Caption = "Out_management_score"
            m_Overtime_unitColumn = New Global.System.Data.DataColumn("Overtime_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Overtime_unitColumn)
            m_Overtime_unitColumn.AllowDBNull = true
            m_Overtime_unitColumn.Caption = "Overtime_unit"
            m_Overtime_countColumn = New Global.System.Data.DataColumn("Overtime_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Overtime_countColumn)
            m_Overtime_countColumn.AllowDBNull = true
            m_Overtime_countColumn.Caption = "Overtime_count"
            m_Overtime_scoreColumn = New Global.System.Data.DataColumn("Overtime_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Overtime_scoreColumn)
            m_Overtime_scoreColumn.AllowDBNull = true
            m_Overtime_scoreColumn.Caption = "Overtime_score"
            m_Holiday_unitColumn = New Global.System.Data.DataColumn("Holiday_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Holiday_unitColumn)
            m_Holiday_unitColumn.AllowDBNull = true
            m_Holiday_unitColumn.Caption = "Holiday_unit"
            m_Holiday_countColumn = New Global.System.Data.DataColumn("Holiday_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Holiday_countColumn)
            m_Holiday_countColumn.AllowDBNull = true
            m_Holiday_countColumn.Caption = "Holiday_count"
            m_Holiday_scoreColumn = New Global.System.Data.DataColumn("Holiday_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Holiday_scoreColumn)
            m_Holiday_scoreColumn.AllowDBNull = true
            m_Holiday_scoreColumn.Caption = "Holiday_score"
            m_Midnight_unitColumn = New Global.System.Data.DataColumn("Midnight_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_unitColumn)
            m_Midnight_unitColumn.AllowDBNull = true
            m_Midnight_unitColumn.Caption = "Midnight_unit"
            m_Midnight_countColumn = New Global.System.Data.DataColumn("Midnight_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_countColumn)
            m_Midnight_countColumn.AllowDBNull = true
            m_Midnight_countColumn.Caption = "Midnight_count"
            m_Midnight_scoreColumn = New Global.System.Data.DataColumn("Midnight_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_scoreColumn)
            m_Midnight_scoreColumn.AllowDBNull = true
            m_Midnight_scoreColumn.Caption = "Midnight_score"
            m_Medical_management_scoreColumn = New Global.System.Data.DataColumn("Medical_management_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Medical_management_scoreColumn)
            m_Medical_management_scoreColumn.AllowDBNull = true
            m_Medical_management_scoreColumn.Caption = "Medical_management_score"
            m_House_call_countColumn = New Global.System.Data.DataColumn("House_call_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_House_call_countColumn)
            m_House_call_countColumn.AllowDBNull = true
            m_House_call_countColumn.Caption = "House_call_count"
            m_House_call_scoreColumn = New Global.System.Data.DataColumn("House_call_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_House_call_scoreColumn)
            m_House_call_scoreColumn.AllowDBNull = true
            m_House_call_scoreColumn.Caption = "House_call_score"
            m_Nocturnal_countColumn = New Global.System.Data.DataColumn("Nocturnal_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Nocturnal_countColumn)
            m_Nocturnal_countColumn.AllowDBNull = true
            m_Nocturnal_countColumn.Caption = "Nocturnal_count"
            m_Nocturnal_scoreColumn = New Global.System.Data.DataColumn("Nocturnal_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Nocturnal_scoreColumn)
            m_Nocturnal_scoreColumn.AllowDBNull = true
            m_Nocturnal_scoreColumn.Caption = "Nocturnal_score"
            m_Midnight_and_emergency_countColumn = New Global.System.Data.DataColumn("Midnight_and_emergency_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_and_emergency_countColumn)
            m_Midnight_and_emergency_countColumn.AllowDBNull = true
            m_Midnight_and_emergency_countColumn.Caption = "Midnight_and_emergency_count"
            m_Midnight_and_emergency_scoreColumn = New Global.System.Data.DataColumn("Midnight_and_emergency_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_and_emergency_scoreColumn)
            m_Midnight_and_emergency_scoreColumn.AllowDBNull = true
            m_Midnight_and_emergency_scoreColumn.Caption = "Midnight_and_emergency_score"
            m_Home_medical_countColumn = New Global.System.Data.DataColumn("Home_medical_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Home_medical_countColumn)
            m_Home_medical_countColumn.AllowDBNull = true
            m_Home_medical_countColumn.Caption = "Home_medical_count"
            m_Home_medical_scoreColumn = New Global.System.Data.DataColumn("Home_medical_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Home_medical_scoreColumn)
            m_Home_medical_scoreColumn.AllowDBNull = true
            m_Home_medical_scoreColumn.Caption = "Home_medical_score"
            m_Home_other_scoreColumn = New Global.System.Data.DataColumn("Home_other_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Home_other_scoreColumn)
            m_Home_other_scoreColumn.AllowDBNull = true
            m_Home_other_scoreColumn.Caption = "Home_other_score"
            m_Home_medicine_scoreColumn = New Global.System.Data.DataColumn("Home_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Home_medicine_scoreColumn)
            m_Home_medicine_scoreColumn.AllowDBNull = true
            m_Home_medicine_scoreColumn.Caption = "Home_medicine_score"
            m_Internal_medicine_unitColumn = New Global.System.Data.DataColumn("Internal_medicine_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_medicine_unitColumn)
            m_Internal_medicine_unitColumn.AllowDBNull = true
            m_Internal_medicine_unitColumn.Caption = "Internal_medicine_unit"
            m_Internal_medicine_scoreColumn = New Global.System.Data.DataColumn("Internal_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_medicine_scoreColumn)
            m_Internal_medicine_scoreColumn.AllowDBNull = true
            m_Internal_medicine_scoreColumn.Caption = "Internal_medicine_score"
            m_Internal_dispensing_unitColumn = New Global.System.Data.DataColumn("Internal_dispensing_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_dispensing_unitColumn)
            m_Internal_dispensing_unitColumn.AllowDBNull = true
            m_Internal_dispensing_unitColumn.Caption = "Internal_dispensing_unit"
            m_Internal_dispensing_countColumn = New Global.System.Data.DataColumn("Internal_dispensing_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_dispensing_countColumn)
            m_Internal_dispensing_countColumn.AllowDBNull = true
            m_Internal_dispensing_countColumn.Caption = "Internal_dispensing_count"
            m_Internal_dispensing_scoreColumn = New Global.System.Data.DataColumn("Internal_dispensing_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_dispensing_scoreColumn)
            m_Internal_dispensing_scoreColumn.AllowDBNull = true
            m_Internal_dispensing_scoreColumn.Caption = "Internal_dispensing_score"
            m_Potion_unitColumn = New Global.System.Data.DataColumn("Potion_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Potion_unitColumn)
            m_Potion_unitColumn.AllowDBNull = true
            m_Potion_unitColumn.Caption = "Potion_unit"
            m_Potion_scoreColumn = New Global.System.Data.DataColumn("Potion_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Potion_scoreColumn)
            m_Potion_scoreColumn.AllowDBNull = true
            m_Potion_scoreColumn.Caption = "Potion_score"
            m_External_medicine_unitColumn = New Global.System.Data.DataColumn("External_medicine_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_medicine_unitColumn)
            m_External_medicine_unitColumn.AllowDBNull = true
            m_External_medicine_unitColumn.Caption = "External_medicine_unit"
            m_External_medicine_scoreColumn = New Global.System.Data.DataColumn("External_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_medicine_scoreColumn)
            m_External_medicine_scoreColumn.AllowDBNull = true
            m_External_medicine_scoreColumn.Caption = "External_medicine_score"
            m_External_dispensing_unitColumn = New Global.System.Data.DataColumn("External_dispensing_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_dispensing_unitColumn)
            m_External_dispensing_unitColumn.AllowDBNull = true
            m_External_dispensing_unitColumn.Caption = "External_dispensing_unit"
            m_External_dispensing_countColumn = New Global.System.Data.DataColumn("External_dispensing_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_dispensing_countColumn)
            m_External_dispensing_countColumn.AllowDBNull = true
            m_External_dispensing_countColumn.Caption = "External_dispensing_count"
            m_External_dispensing_scoreColumn = New Global.System.Data.DataColumn("External_dispensing_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_dispensing_scoreColumn)
            m_External_dispensing_scoreColumn.AllowDBNull = true
            m_External_dispensing_scoreColumn.Caption = "External_dispensing_score"
            m_Prescription_unitColumn = New Global.System.Data.DataColumn("Prescription_unit", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_unitColumn)
            m_Prescription_unitColumn.AllowDBNull = true
            m_Prescription_unitColumn.Caption = "Prescription_unit"
            m_Prescription_countColumn = New Global.System.Data.DataColumn("Prescription_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_countColumn)
            m_Prescription_countColumn.AllowDBNull = true
            m_Prescription_countColumn.Caption = "Prescription_count"
            m_Prescription_scoreColumn = New Global.System.Data.DataColumn("Prescription_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_scoreColumn)
            m_Prescription_scoreColumn.AllowDBNull = true
            m_Prescription_scoreColumn.Caption = "Prescription_score"
            m_Toxin_countColumn = New Global.System.Data.DataColumn("Toxin_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Toxin_countColumn)
            m_Toxin_countColumn.AllowDBNull = true
            m_Toxin_countColumn.Caption = "Toxin_count"
            m_Toxin_scoreColumn = New Global.System.Data.DataColumn("Toxin_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Toxin_scoreColumn)
            m_Toxin_scoreColumn.AllowDBNull = true
            m_Toxin_scoreColumn.Caption = "Toxin_score"
            m_Basic_dispensing_scoreColumn = New Global.System.Data.DataColumn("Basic_dispensing_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Basic_dispensing_scoreColumn)
            m_Basic_dispensing_scoreColumn.AllowDBNull = true
            m_Basic_dispensing_scoreColumn.Caption = "Basic_dispensing_score"
            m_Sc_im_countColumn = New Global.System.Data.DataColumn("Sc_im_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Sc_im_countColumn)
            m_Sc_im_countColumn.AllowDBNull = true
            m_Sc_im_countColumn.Caption = "Sc_im_count"
            m_Sc_im_scoreColumn = New Global.System.Data.DataColumn("Sc_im_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Sc_im_scoreColumn)
            m_Sc_im_scoreColumn.AllowDBNull = true
            m_Sc_im_scoreColumn.Caption = "Sc_im_score"
            m_Iv_countColumn = New Global.System.Data.DataColumn("Iv_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Iv_countColumn)
            m_Iv_countColumn.AllowDBNull = true
            m_Iv_countColumn.Caption = "Iv_count"
            m_Iv_scoreColumn = New Global.System.Data.DataColumn("Iv_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Iv_scoreColumn)
            m_Iv_scoreColumn.AllowDBNull = true
            m_Iv_scoreColumn.Caption = "Iv_score"
            m_Injection_other_countColumn = New Global.System.Data.DataColumn("Injection_other_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Injection_other_countColumn)
            m_Injection_other_countColumn.AllowDBNull = true
            m_Injection_other_countColumn.Caption = "Injection_other_count"
            m_Injection_other_scoreColumn = New Global.System.Data.DataColumn("Injection_other_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Injection_other_scoreColumn)
            m_Injection_other_scoreColumn.AllowDBNull = true
            m_Injection_other_scoreColumn.Caption = "Injection_other_score"
            m_Treatment_countColumn = New Global.System.Data.DataColumn("Treatment_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_countColumn)
            m_Treatment_countColumn.AllowDBNull = true
            m_Treatment_countColumn.Caption = "Treatment_count"
            m_Treatment_scoreColumn = New Global.System.Data.DataColumn("Treatment_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_scoreColumn)
            m_Treatment_scoreColumn.AllowDBNull = true
            m_Treatment_scoreColumn.Caption = "Treatment_score"
            m_Treatment_medicine_scoreColumn = New Global.System.Data.DataColumn("Treatment_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_medicine_scoreColumn)
            m_Treatment_medicine_scoreColumn.AllowDBNull = true
            m_Treatment_medicine_scoreColumn.Caption = "Treatment_medicine_score"
            m_Operation_countColumn = New Global.System.Data.DataColumn("Operation_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Operation_countColumn)
            m_Operation_countColumn.AllowDBNull = true
            m_Operation_countColumn.Caption = "Operation_count"
            m_Operation_scoreColumn = New Global.System.Data.DataColumn("Operation_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Operation_scoreColumn)
            m_Operation_scoreColumn.AllowDBNull = true
            m_Operation_scoreColumn.Caption = "Operation_score"
            m_Operation_medicine_scoreColumn = New Global.System.Data.DataColumn("Operation_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Operation_medicine_scoreColumn)
            m_Operation_medicine_scoreColumn.AllowDBNull = true
            m_Operation_medicine_scoreColumn.Caption = "Operation_medicine_score"
            m_Anesthesia_countColumn = New Global.System.Data.DataColumn("Anesthesia_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Anesthesia_countColumn)
            m_Anesthesia_countColumn.AllowDBNull = true
            m_Anesthesia_countColumn.Caption = "Anesthesia_count"
            m_Anesthesia_scoreColumn = New Global.System.Data.DataColumn("Anesthesia_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Anesthesia_scoreColumn)
            m_Anesthesia_scoreColumn.AllowDBNull = true
            m_Anesthesia_scoreColumn.Caption = "Anesthesia_score"
            m_Anesthesia_medicine_scoreColumn = New Global.System.Data.DataColumn("Anesthesia_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Anesthesia_medicine_scoreColumn)
            m_Anesthesia_medicine_scoreColumn.AllowDBNull = true
            m_Anesthesia_medicine_scoreColumn.Caption = "Anesthesia_medicine_score"
            m_Inspection_countColumn = New Global.System.Data.DataColumn("Inspection_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Inspection_countColumn)
            m_Inspection_countColumn.AllowDBNull = true
            m_Inspection_countColumn.Caption = "Inspection_count"
            m_Inspection_scoreColumn = New Global.System.Data.DataColumn("Inspection_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Inspection_scoreColumn)
            m_Inspection_scoreColumn.AllowDBNull = true
            m_Inspection_scoreColumn.Caption = "Inspection_score"
            m_Inspection_medicine_scoreColumn = New Global.System.Data.DataColumn("Inspection_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Inspection_medicine_scoreColumn)
            m_Inspection_medicine_scoreColumn.AllowDBNull = true
            m_Inspection_medicine_scoreColumn.Caption = "Inspection_medicine_score"
            m_Pathology_countColumn = New Global.System.Data.DataColumn("Pathology_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Pathology_countColumn)
            m_Pathology_countColumn.AllowDBNull = true
            m_Pathology_countColumn.Caption = "Pathology_count"
            m_Pathology_scoreColumn = New Global.System.Data.DataColumn("Pathology_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Pathology_scoreColumn)
            m_Pathology_scoreColumn.AllowDBNull = true
            m_Pathology_scoreColumn.Caption = "Pathology_score"
            m_Pathology_medicine_scoreColumn = New Global.System.Data.DataColumn("Pathology_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Pathology_medicine_scoreColumn)
            m_Pathology_medicine_scoreColumn.AllowDBNull = true
            m_Pathology_medicine_scoreColumn.Caption = "Pathology_medicine_score"
            m_Image_examination_countColumn = New Global.System.Data.DataColumn("Image_examination_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Image_examination_countColumn)
            m_Image_examination_countColumn.AllowDBNull = true
            m_Image_examination_countColumn.Caption = "Image_examination_count"
            m_Image_examination_scoreColumn = New Global.System.Data.DataColumn("Image_examination_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Image_examination_scoreColumn)
            m_Image_examination_scoreColumn.AllowDBNull = true
            m_Image_examination_scoreColumn.Caption = "Image_examination_score"
            m_Image_examination_medicine_scoreColumn = New Global.System.Data.DataColumn("Image_examination_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Image_examination_medicine_scoreColumn)
            m_Image_examination_medicine_scoreColumn.AllowDBNull = true
            m_Image_examination_medicine_scoreColumn.Caption = "Image_examination_medicine_score"
            m_Rehabilitation_scoreColumn = New Global.System.Data.DataColumn("Rehabilitation_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Rehabilitation_scoreColumn)
            m_Rehabilitation_scoreColumn.AllowDBNull = true
            m_Rehabilitation_scoreColumn.Caption = "Rehabilitation_score"
            m_Rehabilitation_medicine_scoreColumn = New Global.System.Data.DataColumn("Rehabilitation_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Rehabilitation_medicine_scoreColumn)
            m_Rehabilitation_medicine_scoreColumn.AllowDBNull = true
            m_Rehabilitation_medicine_scoreColumn.Caption = "Rehabilitation_medicine_score"
            m_Mental_scoreColumn = New Global.System.Data.DataColumn("Mental_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Mental_scoreColumn)
            m_Mental_scoreColumn.AllowDBNull = true
            m_Mental_scoreColumn.Caption = "Mental_score"
            m_Mental_medicine_scoreColumn = New Global.System.Data.DataColumn("Mental_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Mental_medicine_scoreColumn)
            m_Mental_medicine_scoreColumn.AllowDBNull = true
            m_Mental_medicine_scoreColumn.Caption = "Mental_medicine_score"
            m_Radiation_scoreColumn = New Global.System.Data.DataColumn("Radiation_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Radiation_scoreColumn)
            m_Radiation_scoreColumn.AllowDBNull = true
            m_Radiation_scoreColumn.Caption = "Radiation_score"
            m_Radiation_medicine_scoreColumn = New Global.System.Data.DataColumn("Radiation_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Radiation_medicine_scoreColumn)
            m_Radiation_medicine_scoreColumn.AllowDBNull = true
            m_Radiation_medicine_scoreColumn.Caption = "Radiation_medicine_score"
            m_Prescription_note_countColumn = New Global.System.Data.DataColumn("Prescription_note_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_note_countColumn)
            m_Prescription_note_countColumn.AllowDBNull = true
            m_Prescription_note_countColumn.Caption = "Prescription_note_count"
            m_Prescription_note_scoreColumn = New Global.System.Data.DataColumn("Prescription_note_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_note_scoreColumn)
            m_Prescription_note_scoreColumn.AllowDBNull = true
            m_Prescription_note_scoreColumn.Caption = "Prescription_note_score"
            m_Other_scoreColumn = New Global.System.Data.DataColumn("Other_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Other_scoreColumn)
            m_Other_scoreColumn.AllowDBNull = true
            m_Other_scoreColumn.Caption = "Other_score"
            m_Other_medicine_scoreColumn = New Global.System.Data.DataColumn("Other_medicine_score", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Other_medicine_scoreColumn)
            m_Other_medicine_scoreColumn.AllowDBNull = true
            m_Other_medicine_scoreColumn.Caption = "Other_medicine_score"
            m_Total_scoreColumn = New Global.System.Data.DataColumn("Total_score", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Total_scoreColumn)
            m_Total_scoreColumn.AllowDBNull = true
            m_Total_scoreColumn.Caption = "Total_score"
            m_Fault_kbnColumn = New Global.System.Data.DataColumn("Fault_kbn", GetType(Global.FENDAZA.Common.EnumsReceipt.FaultKbn), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Fault_kbnColumn)
            m_Fault_kbnColumn.AllowDBNull = true
            m_Fault_kbnColumn.Caption = "Fault_kbn"
            m_Fault_examination_monthColumn = New Global.System.Data.DataColumn("Fault_examination_month", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Fault_examination_monthColumn)
            m_Fault_examination_monthColumn.AllowDBNull = true
            m_Fault_examination_monthColumn.Caption = "Fault_examination_month"
            m_RemarksColumn = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_RemarksColumn)
            m_RemarksColumn.AllowDBNull = true
            m_RemarksColumn.Caption = "Remarks"
            m_Doctor_idColumn = New Global.System.Data.DataColumn("Doctor_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Doctor_idColumn)
            m_Doctor_idColumn.AllowDBNull = true
            m_Doctor_idColumn.Caption = "Doctor_id"
            m_Insurance_kindColumn = New Global.System.Data.DataColumn("Insurance_kind", GetType(Global.FENDAZA.Common.EnumsReceipt.InsuranceKind), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Insurance_kindColumn)
            m_Insurance_kindColumn.AllowDBNull = true
            m_Insurance_kindColumn.Caption = "Insurance_kind"
            m_Primary_patient_insurance_idColumn = New Global.System.Data.DataColumn("Primary_patient_insurance_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Primary_patient_insurance_idColumn)
            m_Primary_patient_insurance_idColumn.AllowDBNull = true
            m_Primary_patient_insurance_idColumn.Caption = "Primary_patient_insurance_id"
            m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = true
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = false
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = false
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = false
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = false
            m_Update_user_idColumn.Caption = "Update_user_id"
            m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = false
            m_Data_stateColumn.Caption = "Data_state"
        End Sub
        
        Public Function NewDivision_receipt_sum_viewRow() As Division_receipt_sum_viewRow
            Return CType(Me.NewRow,Division_receipt_sum_viewRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Division_receipt_sum_viewRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Division_receipt_sum_viewRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
        End Sub
        
        Public Sub RemoveDivision_receipt_sum_viewRow(ByVal row As Division_receipt_sum_viewRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Function AddDivision_receipt_sum_viewRow() As Division_receipt_sum_viewRow
            Dim rowDivision_receipt_sum_viewRow As Division_receipt_sum_viewRow = CType(Me.NewRow,Division_receipt_sum_viewRow)
            rowDivision_receipt_sum_viewRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowDivision_receipt_sum_viewRow)
            Return rowDivision_receipt_sum_viewRow
        End Function
        
    End Class
End Namespace
