' Wraps one record of a dental-formula table in a typed DataRow, so callers read and write each
' column through a named property instead of indexing by column. Every accessor goes through a
' field that holds the owning Dental_formulaTable; the constructor fills that field once, so the
' row only works inside that table type. Each property casts the stored value to Integer,
' DateTime, String or DataState. Each property also has a matching IsXColumnNull check and a
' SetXColumnNull method that stores DBNull. Because the getters throw on DBNull, a caller should
' run the matching null check before reading a column that may be empty.
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
#Region "Module"
Namespace Schema


	''' <summary>
	'''Represents strongly named DataRow class.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Public Class Dental_formulaRow
		Inherits System.Data.DataRow

		''' <summary>
		''' Typed reference to the owning table, cached once so each accessor can reach its
		''' DataColumn object (for example Tooth_11Column) without recasting Me.Table; every member
		''' below depends on it being set.
		''' </summary>
		Private m_Dental_formulaTable As Dental_formulaTable

		''' <summary>
		''' Friend and taking a DataRowBuilder, so code outside the assembly cannot build a row
		''' directly; rows come from the table's row-creation path, which supplies the builder that
		''' ties the row to its table.
		''' </summary>
		Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
			' The base constructor must run first because it attaches the row to its table;
			' Me.Table is only usable after this call.
			MyBase.New(rb)
			' CType throws InvalidCastException if the builder's table is not a
			' Dental_formulaTable, so a row of this class cannot be created for any other table
			' type.
			Me.m_Dental_formulaTable = CType(Me.Table, Dental_formulaTable)
		End Sub

		''' <summary>
		''' Read and written as a plain Integer, so an empty value cannot be expressed through this
		''' property; SetDental_formula_idColumnNull is the way to clear it.
		''' </summary>
		Public Property Dental_formula_id() As Integer
			Get
				' Indexing by the DataColumn object rather than by name avoids a name lookup. When
				' the cell holds DBNull, CType to Integer throws InvalidCastException, so call
				' IsDental_formula_idColumnNull first when the value may be missing.
				Return CType(Me(Me.m_Dental_formulaTable.Dental_formula_idColumn), Integer)
			End Get
			Set
				' Assignment goes through the DataRow indexer, so the column's type conversion,
				' constraints and ColumnChanging/ColumnChanged events apply, and an attached row
				' that was Unchanged is marked Modified.
				Me(Me.m_Dental_formulaTable.Dental_formula_idColumn) = value
			End Set
		End Property

		''' <summary>
		''' Same read/write pattern as Dental_formula_id; a missing value surfaces as
		''' InvalidCastException on read, never as 0.
		''' </summary>
		Public Property Patient_id() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Patient_idColumn), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Patient_idColumn) = value
			End Set
		End Property

		''' <summary>
		''' Returned as a DateTime, which has no empty state; when the column holds DBNull the
		''' getter throws instead of returning DateTime.MinValue, so check
		''' IsExamination_dateColumnNull before reading.
		''' </summary>
		Public Property Examination_date() As DateTime
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Examination_dateColumn), DateTime)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Examination_dateColumn) = value
			End Set
		End Property

		''' <summary>
		''' First of 32 tooth properties, each named Tooth_ followed by two digits: the first digit
		''' runs 1 to 4 and the second 1 to 8, giving groups 11–18, 21–28, 31–38 and 41–48 of eight
		''' properties each. All share the same Integer get/set pattern and differ only in the
		''' column they address.
		''' </summary>
		Public Property Tooth_11() As Integer
			Get
				' A DBNull tooth cell throws InvalidCastException here, so code that reads partly
				' filled rows should test IsTooth_11ColumnNull first.
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_11Column), Integer)
			End Get
			Set
				' The setter takes an Integer, so it cannot clear the cell; SetTooth_11ColumnNull
				' does that. The value is stored as given, and this class applies no range check.
				Me(Me.m_Dental_formulaTable.Tooth_11Column) = value
			End Set
		End Property

		Public Property Tooth_12() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_12Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_12Column) = value
			End Set
		End Property

		Public Property Tooth_13() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_13Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_13Column) = value
			End Set
		End Property

		Public Property Tooth_14() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_14Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_14Column) = value
			End Set
		End Property

		Public Property Tooth_15() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_15Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_15Column) = value
			End Set
		End Property

		Public Property Tooth_16() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_16Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_16Column) = value
			End Set
		End Property

		Public Property Tooth_17() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_17Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_17Column) = value
			End Set
		End Property

		''' <summary>
		''' Tooth_18 closes the first group; the next property jumps to Tooth_21, and no Tooth_10,
		''' Tooth_19 or Tooth_20 exists.
		''' </summary>
		Public Property Tooth_18() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_18Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_18Column) = value
			End Set
		End Property

		''' <summary>
		''' Second group of eight, Tooth_21 to Tooth_28. Each property must keep pointing at its own
		''' column object, because pointing at a neighbour's column would still compile.
		''' </summary>
		Public Property Tooth_21() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_21Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_21Column) = value
			End Set
		End Property

		Public Property Tooth_22() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_22Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_22Column) = value
			End Set
		End Property

		Public Property Tooth_23() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_23Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_23Column) = value
			End Set
		End Property

		Public Property Tooth_24() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_24Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_24Column) = value
			End Set
		End Property

		Public Property Tooth_25() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_25Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_25Column) = value
			End Set
		End Property

		Public Property Tooth_26() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_26Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_26Column) = value
			End Set
		End Property

		Public Property Tooth_27() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_27Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_27Column) = value
			End Set
		End Property

		Public Property Tooth_28() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_28Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_28Column) = value
			End Set
		End Property

		''' <summary>
		''' Third group of eight, Tooth_31 to Tooth_38, with the same get/set pattern.
		''' </summary>
		Public Property Tooth_31() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_31Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_31Column) = value
			End Set
		End Property

		Public Property Tooth_32() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_32Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_32Column) = value
			End Set
		End Property

		Public Property Tooth_33() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_33Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_33Column) = value
			End Set
		End Property

		Public Property Tooth_34() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_34Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_34Column) = value
			End Set
		End Property

		Public Property Tooth_35() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_35Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_35Column) = value
			End Set
		End Property

		Public Property Tooth_36() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_36Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_36Column) = value
			End Set
		End Property

		Public Property Tooth_37() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_37Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_37Column) = value
			End Set
		End Property

		Public Property Tooth_38() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_38Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_38Column) = value
			End Set
		End Property

		''' <summary>
		''' Fourth and last group, Tooth_41 to Tooth_48; with it the row exposes 32 tooth properties
		''' in total (4 groups × 8).
		''' </summary>
		Public Property Tooth_41() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_41Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_41Column) = value
			End Set
		End Property

		Public Property Tooth_42() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_42Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_42Column) = value
			End Set
		End Property

		Public Property Tooth_43() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_43Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_43Column) = value
			End Set
		End Property

		Public Property Tooth_44() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_44Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_44Column) = value
			End Set
		End Property

		Public Property Tooth_45() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_45Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_45Column) = value
			End Set
		End Property

		Public Property Tooth_46() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_46Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_46Column) = value
			End Set
		End Property

		Public Property Tooth_47() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_47Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_47Column) = value
			End Set
		End Property

		Public Property Tooth_48() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_48Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Tooth_48Column) = value
			End Set
		End Property

		''' <summary>
		''' Free-text note for the tooth section, placed after the 32 tooth values.
		''' </summary>
		Public Property Tooth_comment() As String
			Get
				' Visual Basic's conversion of DBNull to String throws InvalidCastException rather
				' than returning Nothing or an empty string, so an unset comment must be detected
				' with IsTooth_commentColumnNull before reading.
				Return CType(Me(Me.m_Dental_formulaTable.Tooth_commentColumn), String)
			End Get
			Set
				' An empty string is stored as a real value, so after assigning "" here
				' IsTooth_commentColumnNull still returns False.
				Me(Me.m_Dental_formulaTable.Tooth_commentColumn) = value
			End Set
		End Property

		''' <summary>
		''' First of six gum properties. Their names reuse tooth numbers, either as a pair (17_16,
		''' 26_27, 47_46, 36_37) or singly (11, 31), and each stores one Integer in its own column,
		''' like the tooth properties.
		''' </summary>
		Public Property Gum_17_16() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Gum_17_16Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Gum_17_16Column) = value
			End Set
		End Property

		Public Property Gum_11() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Gum_11Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Gum_11Column) = value
			End Set
		End Property

		Public Property Gum_26_27() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Gum_26_27Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Gum_26_27Column) = value
			End Set
		End Property

		Public Property Gum_47_46() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Gum_47_46Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Gum_47_46Column) = value
			End Set
		End Property

		Public Property Gum_31() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Gum_31Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Gum_31Column) = value
			End Set
		End Property

		Public Property Gum_36_37() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Gum_36_37Column), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Gum_36_37Column) = value
			End Set
		End Property

		''' <summary>
		''' Free-text note for the gum section; DBNull and empty strings behave here exactly as they
		''' do for Tooth_comment.
		''' </summary>
		Public Property Gum_comment() As String
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Gum_commentColumn), String)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Gum_commentColumn) = value
			End Set
		End Property

		''' <summary>
		''' Doctor_id, Hygienist_id and Base_id are plain Integer values with the same DBNull rule;
		''' nothing in this class checks that they refer to existing records.
		''' </summary>
		Public Property Doctor_id() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Doctor_idColumn), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Doctor_idColumn) = value
			End Set
		End Property

		Public Property Hygienist_id() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Hygienist_idColumn), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Hygienist_idColumn) = value
			End Set
		End Property

		Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Base_idColumn), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Base_idColumn) = value
			End Set
		End Property

		''' <summary>
		''' Create_date and Create_user_id, followed by Update_date and Update_user_id, are ordinary
		''' read/write properties; this class does not fill them itself.
		''' </summary>
		Public Property Create_date() As DateTime
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Create_dateColumn), DateTime)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Create_dateColumn) = value
			End Set
		End Property

		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Create_user_idColumn), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Create_user_idColumn) = value
			End Set
		End Property

		Public Property Update_date() As DateTime
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Update_dateColumn), DateTime)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Update_dateColumn) = value
			End Set
		End Property

		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_Dental_formulaTable.Update_user_idColumn), Integer)
			End Get
			Set
				Me(Me.m_Dental_formulaTable.Update_user_idColumn) = value
			End Set
		End Property

		''' <summary>
		''' Typed as the DataState enum from FENDAZA.Common.Enums rather than Integer, so callers
		''' work with enum members instead of raw numbers.
		''' </summary>
		Public Property Data_state() As DataState
			Get
				' The stored object is converted to DataState; a DBNull cell throws
				' InvalidCastException, as it does in the other getters.
				Return CType(Me(Me.m_Dental_formulaTable.Data_stateColumn), DataState)
			End Get
			Set
				' The enum value is handed to the indexer, which converts it to the column's
				' DataType; if the column cannot hold it, the indexer throws ArgumentException.
				Me(Me.m_Dental_formulaTable.Data_stateColumn) = value
			End Set
		End Property

		''' <summary>
		''' The null checks come in the same order as the properties above. Each one returns True
		''' only for DBNull, never for 0, an empty string or DateTime.MinValue.
		''' </summary>
		Public Function IsDental_formula_idColumnNull() As Boolean
			' Worked case: for a newly created row whose column has no default value, the cell is
			' DBNull, so this returns True and the Dental_formula_id getter would throw.
			Return Me.IsNull(Me.m_Dental_formulaTable.Dental_formula_idColumn)
		End Function

		Public Function IsPatient_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Patient_idColumn)
		End Function

		Public Function IsExamination_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Examination_dateColumn)
		End Function

		''' <summary>
		''' The tooth checks run 11–18, 21–28, 31–38 and 41–48, matching the 32 tooth properties one
		''' to one.
		''' </summary>
		Public Function IsTooth_11ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_11Column)
		End Function

		Public Function IsTooth_12ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_12Column)
		End Function

		Public Function IsTooth_13ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_13Column)
		End Function

		Public Function IsTooth_14ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_14Column)
		End Function

		Public Function IsTooth_15ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_15Column)
		End Function

		Public Function IsTooth_16ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_16Column)
		End Function

		Public Function IsTooth_17ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_17Column)
		End Function

		Public Function IsTooth_18ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_18Column)
		End Function

		Public Function IsTooth_21ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_21Column)
		End Function

		Public Function IsTooth_22ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_22Column)
		End Function

		Public Function IsTooth_23ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_23Column)
		End Function

		Public Function IsTooth_24ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_24Column)
		End Function

		Public Function IsTooth_25ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_25Column)
		End Function

		Public Function IsTooth_26ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_26Column)
		End Function

		Public Function IsTooth_27ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_27Column)
		End Function

		Public Function IsTooth_28ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_28Column)
		End Function

		Public Function IsTooth_31ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_31Column)
		End Function

		Public Function IsTooth_32ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_32Column)
		End Function

		Public Function IsTooth_33ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_33Column)
		End Function

		Public Function IsTooth_34ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_34Column)
		End Function

		Public Function IsTooth_35ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_35Column)
		End Function

		Public Function IsTooth_36ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_36Column)
		End Function

		Public Function IsTooth_37ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_37Column)
		End Function

		Public Function IsTooth_38ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_38Column)
		End Function

		Public Function IsTooth_41ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_41Column)
		End Function

		Public Function IsTooth_42ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_42Column)
		End Function

		Public Function IsTooth_43ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_43Column)
		End Function

		Public Function IsTooth_44ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_44Column)
		End Function

		Public Function IsTooth_45ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_45Column)
		End Function

		Public Function IsTooth_46ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_46Column)
		End Function

		Public Function IsTooth_47ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_47Column)
		End Function

		Public Function IsTooth_48ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_48Column)
		End Function

		Public Function IsTooth_commentColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Tooth_commentColumn)
		End Function

		Public Function IsGum_17_16ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Gum_17_16Column)
		End Function

		Public Function IsGum_11ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Gum_11Column)
		End Function

		Public Function IsGum_26_27ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Gum_26_27Column)
		End Function

		Public Function IsGum_47_46ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Gum_47_46Column)
		End Function

		Public Function IsGum_31ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Gum_31Column)
		End Function

		Public Function IsGum_36_37ColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Gum_36_37Column)
		End Function

		Public Function IsGum_commentColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Gum_commentColumn)
		End Function

		Public Function IsDoctor_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Doctor_idColumn)
		End Function

		Public Function IsHygienist_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Hygienist_idColumn)
		End Function

		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Base_idColumn)
		End Function

		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Create_dateColumn)
		End Function

		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Create_user_idColumn)
		End Function

		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Update_dateColumn)
		End Function

		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Update_user_idColumn)
		End Function

		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(Me.m_Dental_formulaTable.Data_stateColumn)
		End Function

		''' <summary>
		''' The DBNull setters mirror the null checks one to one. System.Convert.DBNull is the
		''' DBNull singleton that IsNull tests for, so a following IsDental_formula_idColumnNull
		''' call returns True.
		''' </summary>
		Public Sub SetDental_formula_idColumnNull()
			' If the column has AllowDBNull set to False, this assignment throws
			' NoNullAllowedException; like any indexer write, it also raises the column change
			' events.
			Me(Me.m_Dental_formulaTable.Dental_formula_idColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetPatient_idColumnNull()
			Me(Me.m_Dental_formulaTable.Patient_idColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetExamination_dateColumnNull()
			Me(Me.m_Dental_formulaTable.Examination_dateColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Clears only this one tooth cell; the other 31 tooth cells are untouched, so clearing all
		''' tooth values takes one call per tooth.
		''' </summary>
		Public Sub SetTooth_11ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_11Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_12ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_12Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_13ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_13Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_14ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_14Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_15ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_15Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_16ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_16Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_17ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_17Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_18ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_18Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_21ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_21Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_22ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_22Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_23ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_23Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_24ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_24Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_25ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_25Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_26ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_26Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_27ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_27Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_28ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_28Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_31ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_31Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_32ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_32Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_33ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_33Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_34ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_34Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_35ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_35Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_36ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_36Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_37ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_37Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_38ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_38Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_41ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_41Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_42ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_42Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_43ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_43Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_44ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_44Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_45ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_45Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_46ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_46Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_47ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_47Column) = System.Convert.DBNull
		End Sub

		Public Sub SetTooth_48ColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_48Column) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Stores DBNull, which differs from assigning "" through Tooth_comment: only this makes
		''' IsTooth_commentColumnNull return True.
		''' </summary>
		Public Sub SetTooth_commentColumnNull()
			Me(Me.m_Dental_formulaTable.Tooth_commentColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetGum_17_16ColumnNull()
			Me(Me.m_Dental_formulaTable.Gum_17_16Column) = System.Convert.DBNull
		End Sub

		Public Sub SetGum_11ColumnNull()
			Me(Me.m_Dental_formulaTable.Gum_11Column) = System.Convert.DBNull
		End Sub

		Public Sub SetGum_26_27ColumnNull()
			Me(Me.m_Dental_formulaTable.Gum_26_27Column) = System.Convert.DBNull
		End Sub

		Public Sub SetGum_47_46ColumnNull()
			Me(Me.m_Dental_formulaTable.Gum_47_46Column) = System.Convert.DBNull
		End Sub

		Public Sub SetGum_31ColumnNull()
			Me(Me.m_Dental_formulaTable.Gum_31Column) = System.Convert.DBNull
		End Sub

		Public Sub SetGum_36_37ColumnNull()
			Me(Me.m_Dental_formulaTable.Gum_36_37Column) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' The same split applies to the gum note: this method stores DBNull, while the Gum_comment
		''' setter can only store a string, even an empty one.
		''' </summary>
		Public Sub SetGum_commentColumnNull()
			Me(Me.m_Dental_formulaTable.Gum_commentColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetDoctor_idColumnNull()
			Me(Me.m_Dental_formulaTable.Doctor_idColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetHygienist_idColumnNull()
			Me(Me.m_Dental_formulaTable.Hygienist_idColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetBase_idColumnNull()
			Me(Me.m_Dental_formulaTable.Base_idColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' After this call the row has no creation date, and reading Create_date throws until a new
		''' value is assigned.
		''' </summary>
		Public Sub SetCreate_dateColumnNull()
			Me(Me.m_Dental_formulaTable.Create_dateColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetCreate_user_idColumnNull()
			Me(Me.m_Dental_formulaTable.Create_user_idColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetUpdate_dateColumnNull()
			Me(Me.m_Dental_formulaTable.Update_dateColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetUpdate_user_idColumnNull()
			Me(Me.m_Dental_formulaTable.Update_user_idColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Clears the enum column; afterwards the Data_state getter throws rather than returning
		''' the enum's zero member.
		''' </summary>
		Public Sub SetData_stateColumnNull()
			' The last DBNull setter; with it, every property in the class has both a null check
			' and a way to clear its cell.
			Me(Me.m_Dental_formulaTable.Data_stateColumn) = System.Convert.DBNull
		End Sub
	End Class
End Namespace
#End Region
