' Three constructors are given for the inherited model: empty, one argument per field, or a copy
' of a schema row. Both filling constructors set the same 51 properties in the same order. These
' are three identifying values, 32 tooth values, a tooth comment, six gum values, a gum comment,
' two staff ids, a base id, four audit values and the data state. Only the parameterless
' constructor calls InitializeClass, so setup added there is skipped for objects built from values
' or rows.
Option Strict On
Option Explicit On

Imports FENDAZA.Schema
Imports FENDAZA.Base
Imports FENDAZA.Common.Enums

Namespace Business
	''' <summary>
	''' [歯式]
	''' </summary>
	Public Class Dental_formula
		Inherits FENDAZA.Models.Dental_formula


#Region "Constructors"

		''' <summary>
		''' Leaves every tooth and gum value at the base model's defaults and then runs
		''' InitializeClass.
		''' </summary>
		Public Sub New()
			MyBase.New()
			Me.InitializeClass()
		End Sub

		''' <summary>
		''' Tooth arguments run in groups of eight: 11–18, 21–28, 31–38 and 41–48. Gum arguments
		''' cover 17_16, 11, 26_27, 47_46, 31 and 36_37. Because all of them are Integer, a call
		''' that shifts one argument by a position still compiles. Callers should use named
		''' arguments or check the order against this list.
		''' </summary>
		Public Sub New(ByVal dental_formula_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal tooth_11 As Integer, ByVal tooth_12 As Integer, ByVal tooth_13 As Integer, ByVal tooth_14 As Integer, ByVal tooth_15 As Integer, ByVal tooth_16 As Integer, ByVal tooth_17 As Integer, ByVal tooth_18 As Integer, ByVal tooth_21 As Integer, ByVal tooth_22 As Integer, ByVal tooth_23 As Integer, ByVal tooth_24 As Integer, ByVal tooth_25 As Integer, ByVal tooth_26 As Integer, ByVal tooth_27 As Integer, ByVal tooth_28 As Integer, ByVal tooth_31 As Integer, ByVal tooth_32 As Integer, ByVal tooth_33 As Integer, ByVal tooth_34 As Integer, ByVal tooth_35 As Integer, ByVal tooth_36 As Integer, ByVal tooth_37 As Integer, ByVal tooth_38 As Integer, ByVal tooth_41 As Integer, ByVal tooth_42 As Integer, ByVal tooth_43 As Integer, ByVal tooth_44 As Integer, ByVal tooth_45 As Integer, ByVal tooth_46 As Integer, ByVal tooth_47 As Integer, ByVal tooth_48 As Integer, ByVal tooth_comment As String, ByVal gum_17_16 As Integer, ByVal gum_11 As Integer, ByVal gum_26_27 As Integer, ByVal gum_47_46 As Integer, ByVal gum_31 As Integer, ByVal gum_36_37 As Integer, ByVal gum_comment As String, ByVal doctor_id As Integer, ByVal hygienist_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
			MyBase.New()
			Me.Dental_formula_id = dental_formula_id
			Me.Patient_id = patient_id
			Me.Examination_date = examination_date
			Me.Tooth_11 = tooth_11
			Me.Tooth_12 = tooth_12
			Me.Tooth_13 = tooth_13
			Me.Tooth_14 = tooth_14
			Me.Tooth_15 = tooth_15
			Me.Tooth_16 = tooth_16
			Me.Tooth_17 = tooth_17
			Me.Tooth_18 = tooth_18
			Me.Tooth_21 = tooth_21
			Me.Tooth_22 = tooth_22
			Me.Tooth_23 = tooth_23
			Me.Tooth_24 = tooth_24
			Me.Tooth_25 = tooth_25
			Me.Tooth_26 = tooth_26
			Me.Tooth_27 = tooth_27
			Me.Tooth_28 = tooth_28
			Me.Tooth_31 = tooth_31
			Me.Tooth_32 = tooth_32
			Me.Tooth_33 = tooth_33
			Me.Tooth_34 = tooth_34
			Me.Tooth_35 = tooth_35
			Me.Tooth_36 = tooth_36
			Me.Tooth_37 = tooth_37
			Me.Tooth_38 = tooth_38
			Me.Tooth_41 = tooth_41
			Me.Tooth_42 = tooth_42
			Me.Tooth_43 = tooth_43
			Me.Tooth_44 = tooth_44
			Me.Tooth_45 = tooth_45
			Me.Tooth_46 = tooth_46
			Me.Tooth_47 = tooth_47
			Me.Tooth_48 = tooth_48
			Me.Tooth_comment = tooth_comment
			Me.Gum_17_16 = gum_17_16
			Me.Gum_11 = gum_11
			Me.Gum_26_27 = gum_26_27
			Me.Gum_47_46 = gum_47_46
			Me.Gum_31 = gum_31
			Me.Gum_36_37 = gum_36_37
			Me.Gum_comment = gum_comment
			' Doctor_id and Hygienist_id are stored as plain integers, and nothing here checks
			' that they refer to existing records.
			Me.Doctor_id = doctor_id
			Me.Hygienist_id = hygienist_id
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			' Data_state is taken from the caller as is, so the record's state is decided outside
			' this class.
			Me.Data_state = data_state
		End Sub

		''' <summary>
		''' Reads each column from the row in the same order as the value constructor. A Nothing row
		''' throws on the first read, after MyBase.New has run but before any property is assigned.
		''' </summary>
		Public Sub New(ByVal row As Dental_formulaRow)
			MyBase.New()
			Me.Dental_formula_id = row.Dental_formula_id
			Me.Patient_id = row.Patient_id
			Me.Examination_date = row.Examination_date
			Me.Tooth_11 = row.Tooth_11
			Me.Tooth_12 = row.Tooth_12
			Me.Tooth_13 = row.Tooth_13
			Me.Tooth_14 = row.Tooth_14
			Me.Tooth_15 = row.Tooth_15
			Me.Tooth_16 = row.Tooth_16
			Me.Tooth_17 = row.Tooth_17
			Me.Tooth_18 = row.Tooth_18
			Me.Tooth_21 = row.Tooth_21
			Me.Tooth_22 = row.Tooth_22
			Me.Tooth_23 = row.Tooth_23
			Me.Tooth_24 = row.Tooth_24
			Me.Tooth_25 = row.Tooth_25
			Me.Tooth_26 = row.Tooth_26
			Me.Tooth_27 = row.Tooth_27
			Me.Tooth_28 = row.Tooth_28
			Me.Tooth_31 = row.Tooth_31
			Me.Tooth_32 = row.Tooth_32
			Me.Tooth_33 = row.Tooth_33
			Me.Tooth_34 = row.Tooth_34
			Me.Tooth_35 = row.Tooth_35
			Me.Tooth_36 = row.Tooth_36
			Me.Tooth_37 = row.Tooth_37
			Me.Tooth_38 = row.Tooth_38
			Me.Tooth_41 = row.Tooth_41
			Me.Tooth_42 = row.Tooth_42
			Me.Tooth_43 = row.Tooth_43
			Me.Tooth_44 = row.Tooth_44
			Me.Tooth_45 = row.Tooth_45
			Me.Tooth_46 = row.Tooth_46
			Me.Tooth_47 = row.Tooth_47
			Me.Tooth_48 = row.Tooth_48
			Me.Tooth_comment = row.Tooth_comment
			Me.Gum_17_16 = row.Gum_17_16
			Me.Gum_11 = row.Gum_11
			Me.Gum_26_27 = row.Gum_26_27
			Me.Gum_47_46 = row.Gum_47_46
			Me.Gum_31 = row.Gum_31
			Me.Gum_36_37 = row.Gum_36_37
			Me.Gum_comment = row.Gum_comment
			Me.Doctor_id = row.Doctor_id
			Me.Hygienist_id = row.Hygienist_id
			Me.Base_id = row.Base_id
			Me.Create_date = row.Create_date
			Me.Create_user_id = row.Create_user_id
			Me.Update_date = row.Update_date
			Me.Update_user_id = row.Update_user_id
			Me.Data_state = row.Data_state
		End Sub

		''' <summary>
		''' Empty hook reached only from the parameterless constructor.
		''' </summary>
		Private Sub InitializeClass()

		End Sub

#End Region


	End Class

End Namespace
