' Wraps one record of ContraindicationTable as a DataRow with one typed property per column, so
' callers read and write values as Integer, Boolean, Date or Enums.DataState instead of through
' the untyped indexer. Every member reaches its cell through a column object taken from the table
' reference cached at construction, and the row keeps no other state. A missing value is stored as
' DBNull, which the typed getters cannot return. Test a column with its IsXxxColumnNull function
' before reading it, and empty it with its SetXxxColumnNull sub, since assigning a property always
' stores a real value.
Option Explicit On
Option Strict Off

Imports System
Imports System.Data
Imports System.Text

Imports FENDAZA.Common

Namespace Schema

#Region "ContraindicationRow"
	'''<summary>
	'''Represents strongly named DataRow class.
	'''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ContraindicationRow
        Inherits DataRow


		''' <summary>
		''' Typed view of Me.Table, set once in the constructor. Every accessor below takes its
		''' DataColumn from here, so cells are addressed by column object rather than by name or
		''' ordinal.
		''' </summary>
		Private m_ContraindicationTable As ContraindicationTable

		''' <summary>
		''' Friend and taking a DataRowBuilder, which the DataTable supplies while it builds a row,
		''' so only code in this assembly can construct one and other code must go through the
		''' table.
		''' </summary>
		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)

			' The base constructor has already bound the row to its table, so Me.Table is usable
			' here. If that table is not a ContraindicationTable, the cast throws
			' InvalidCastException and no row is produced.
			Me.m_ContraindicationTable = CType(Me.Table,ContraindicationTable)
		End Sub

		''' <summary>
		''' The Get and Set pair here is the pattern that each of the 34 properties below repeats,
		''' differing only in the column object and the target type.
		''' </summary>
		Public Property Contraindication_id() As Integer
			Get
				' CType from Object follows Visual Basic conversion rules under Option Strict Off.
				' A boxed Integer unboxes directly, a Double 2.5 would round to 2, and DBNull
				' throws InvalidCastException, so check IsContraindication_idColumnNull first.
				Return CType(Me(Me.m_ContraindicationTable.Contraindication_idColumn),Integer)
			End Get
			Set
				' Writing through the DataRow indexer raises the table's ColumnChanging and
				' ColumnChanged events. For an attached Unchanged row outside BeginEdit, it also
				' moves RowState to Modified. Since value is an Integer it can never carry DBNull,
				' and assigning Nothing stores 0.
				Me(Me.m_ContraindicationTable.Contraindication_idColumn) = value
			End Set
		End Property

		''' <summary>
		''' Same rules as Contraindication_id. When the Staff_id cell holds DBNull,
		''' IsStaff_idColumnNull returns True and this getter throws, so the two are meant to be
		''' used together.
		''' </summary>
		Public Property Staff_id() As Integer
			Get
				Return CType(Me(Me.m_ContraindicationTable.Staff_idColumn),Integer)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Staff_idColumn) = value
			End Set
		End Property

		''' <summary>
		''' First of six Incompatible_drugs level flags, each bound to its own column. The six are
		''' independent values, and nothing in this class keeps them consistent with one another.
		''' </summary>
		Public Property Incompatible_drugs_level_1_flag() As Boolean
			Get
				' CType to Boolean also accepts non-Boolean stored values under Visual Basic
				' rules, for instance 0 gives False and 1 gives True. DBNull throws rather than
				' reading as False.
				Return CType(Me(Me.m_ContraindicationTable.Incompatible_drugs_level_1_flagColumn),Boolean)
			End Get
			Set
				' Assigning False stores a real value, so
				' IsIncompatible_drugs_level_1_flagColumnNull then returns False. Use
				' SetIncompatible_drugs_level_1_flagColumnNull to put DBNull in the cell.
				Me(Me.m_ContraindicationTable.Incompatible_drugs_level_1_flagColumn) = value
			End Set
		End Property

		Public Property Incompatible_drugs_level_2_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Incompatible_drugs_level_2_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Incompatible_drugs_level_2_flagColumn) = value
			End Set
		End Property

		Public Property Incompatible_drugs_level_3_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Incompatible_drugs_level_3_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Incompatible_drugs_level_3_flagColumn) = value
			End Set
		End Property

		Public Property Incompatible_drugs_level_4_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Incompatible_drugs_level_4_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Incompatible_drugs_level_4_flagColumn) = value
			End Set
		End Property

		Public Property Incompatible_drugs_level_5_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Incompatible_drugs_level_5_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Incompatible_drugs_level_5_flagColumn) = value
			End Set
		End Property

		Public Property Incompatible_drugs_level_6_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Incompatible_drugs_level_6_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Incompatible_drugs_level_6_flagColumn) = value
			End Set
		End Property

		''' <summary>
		''' Contraindication_level 1 to 6 repeat the Boolean pattern above. Only the column field
		''' read from m_ContraindicationTable differs.
		''' </summary>
		Public Property Contraindication_level_1_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Contraindication_level_1_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Contraindication_level_1_flagColumn) = value
			End Set
		End Property

		Public Property Contraindication_level_2_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Contraindication_level_2_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Contraindication_level_2_flagColumn) = value
			End Set
		End Property

		Public Property Contraindication_level_3_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Contraindication_level_3_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Contraindication_level_3_flagColumn) = value
			End Set
		End Property

		Public Property Contraindication_level_4_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Contraindication_level_4_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Contraindication_level_4_flagColumn) = value
			End Set
		End Property

		Public Property Contraindication_level_5_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Contraindication_level_5_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Contraindication_level_5_flagColumn) = value
			End Set
		End Property

		Public Property Contraindication_level_6_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Contraindication_level_6_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Contraindication_level_6_flagColumn) = value
			End Set
		End Property

		''' <summary>
		''' Target_age_level flags, again six separate Boolean columns with the same throw-on-DBNull
		''' read.
		''' </summary>
		Public Property Target_age_level_1_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Target_age_level_1_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Target_age_level_1_flagColumn) = value
			End Set
		End Property

		Public Property Target_age_level_2_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Target_age_level_2_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Target_age_level_2_flagColumn) = value
			End Set
		End Property

		Public Property Target_age_level_3_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Target_age_level_3_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Target_age_level_3_flagColumn) = value
			End Set
		End Property

		Public Property Target_age_level_4_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Target_age_level_4_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Target_age_level_4_flagColumn) = value
			End Set
		End Property

		Public Property Target_age_level_5_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Target_age_level_5_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Target_age_level_5_flagColumn) = value
			End Set
		End Property

		Public Property Target_age_level_6_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Target_age_level_6_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Target_age_level_6_flagColumn) = value
			End Set
		End Property

		''' <summary>
		''' Food_allerg_level flags close the four groups of six level flags, giving twenty-four
		''' level columns before the single Drug_allergy and Dosage flags.
		''' </summary>
		Public Property Food_allerg_level_1_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Food_allerg_level_1_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Food_allerg_level_1_flagColumn) = value
			End Set
		End Property

		Public Property Food_allerg_level_2_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Food_allerg_level_2_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Food_allerg_level_2_flagColumn) = value
			End Set
		End Property

		Public Property Food_allerg_level_3_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Food_allerg_level_3_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Food_allerg_level_3_flagColumn) = value
			End Set
		End Property

		Public Property Food_allerg_level_4_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Food_allerg_level_4_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Food_allerg_level_4_flagColumn) = value
			End Set
		End Property

		Public Property Food_allerg_level_5_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Food_allerg_level_5_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Food_allerg_level_5_flagColumn) = value
			End Set
		End Property

		Public Property Food_allerg_level_6_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Food_allerg_level_6_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Food_allerg_level_6_flagColumn) = value
			End Set
		End Property

		''' <summary>
		''' A single flag with no level variants. It otherwise behaves like the Boolean accessors
		''' above, including the exception on DBNull.
		''' </summary>
		Public Property Drug_allergy_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Drug_allergy_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Drug_allergy_flagColumn) = value
			End Set
		End Property

		Public Property Dosage_flag() As Boolean
			Get
				Return CType(Me(Me.m_ContraindicationTable.Dosage_flagColumn),Boolean)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Dosage_flagColumn) = value
			End Set
		End Property

		''' <summary>
		''' Integer like Contraindication_id and Staff_id. The same conversion and DBNull rules
		''' apply to Create_user_id and Update_user_id below.
		''' </summary>
		Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_ContraindicationTable.Base_idColumn),Integer)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Base_idColumn) = value
			End Set
		End Property

		Public Property Create_date() As Date
			Get
				' CType to Date converts a stored DateTime directly and parses a stored string
				' under the current culture. DBNull throws InvalidCastException as with the other
				' getters.
				Return CType(Me(Me.m_ContraindicationTable.Create_dateColumn),Date)
			End Get
			Set
				' Assigning Nothing stores the Date type's default value rather than DBNull.
				' SetCreate_dateColumnNull is the member this class offers for emptying the cell.
				Me(Me.m_ContraindicationTable.Create_dateColumn) = value
			End Set
		End Property

		Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_ContraindicationTable.Create_user_idColumn),Integer)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Create_user_idColumn) = value
			End Set
		End Property

		''' <summary>
		''' Update_date and Update_user_id mirror the Create pair. No setter in this class touches
		''' either one when other columns change, so callers must assign them.
		''' </summary>
		Public Property Update_date() As Date
			Get
				Return CType(Me(Me.m_ContraindicationTable.Update_dateColumn),Date)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Update_dateColumn) = value
			End Set
		End Property

		Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_ContraindicationTable.Update_user_idColumn),Integer)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Update_user_idColumn) = value
			End Set
		End Property

		Public Property Data_state() As Enums.DataState
			Get
				' CType to an enum converts the underlying number without checking it against the
				' enum's named members. An undefined number therefore reads back as an unnamed
				' DataState value instead of failing, while DBNull still throws.
				Return CType(Me(Me.m_ContraindicationTable.Data_stateColumn),Enums.DataState)
			End Get
			Set
				Me(Me.m_ContraindicationTable.Data_stateColumn) = value
			End Set
		End Property

		''' <summary>
		''' Each IsXxxColumnNull checks the cell for DBNull without converting it, so it does not
		''' raise the InvalidCastException that the typed getter would. Call one before reading any
		''' property whose cell may be empty.
		''' </summary>
		Public Function IsContraindication_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Contraindication_idColumn)
		End Function

		Public Function IsStaff_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Staff_idColumn)
		End Function

		''' <summary>
		''' Worked case: after SetIncompatible_drugs_level_1_flagColumnNull, this returns True and
		''' the property getter throws. After assigning the property False, it returns False and the
		''' getter yields False.
		''' </summary>
		Public Function IsIncompatible_drugs_level_1_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Incompatible_drugs_level_1_flagColumn)
		End Function

		Public Function IsIncompatible_drugs_level_2_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Incompatible_drugs_level_2_flagColumn)
		End Function

		Public Function IsIncompatible_drugs_level_3_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Incompatible_drugs_level_3_flagColumn)
		End Function

		Public Function IsIncompatible_drugs_level_4_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Incompatible_drugs_level_4_flagColumn)
		End Function

		Public Function IsIncompatible_drugs_level_5_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Incompatible_drugs_level_5_flagColumn)
		End Function

		Public Function IsIncompatible_drugs_level_6_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Incompatible_drugs_level_6_flagColumn)
		End Function

		Public Function IsContraindication_level_1_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Contraindication_level_1_flagColumn)
		End Function

		Public Function IsContraindication_level_2_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Contraindication_level_2_flagColumn)
		End Function

		Public Function IsContraindication_level_3_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Contraindication_level_3_flagColumn)
		End Function

		Public Function IsContraindication_level_4_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Contraindication_level_4_flagColumn)
		End Function

		Public Function IsContraindication_level_5_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Contraindication_level_5_flagColumn)
		End Function

		Public Function IsContraindication_level_6_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Contraindication_level_6_flagColumn)
		End Function

		''' <summary>
		''' The Target_age checks test one column each. To find whether any of the six is empty,
		''' call all six.
		''' </summary>
		Public Function IsTarget_age_level_1_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Target_age_level_1_flagColumn)
		End Function

		Public Function IsTarget_age_level_2_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Target_age_level_2_flagColumn)
		End Function

		Public Function IsTarget_age_level_3_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Target_age_level_3_flagColumn)
		End Function

		Public Function IsTarget_age_level_4_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Target_age_level_4_flagColumn)
		End Function

		Public Function IsTarget_age_level_5_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Target_age_level_5_flagColumn)
		End Function

		Public Function IsTarget_age_level_6_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Target_age_level_6_flagColumn)
		End Function

		Public Function IsFood_allerg_level_1_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Food_allerg_level_1_flagColumn)
		End Function

		Public Function IsFood_allerg_level_2_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Food_allerg_level_2_flagColumn)
		End Function

		Public Function IsFood_allerg_level_3_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Food_allerg_level_3_flagColumn)
		End Function

		Public Function IsFood_allerg_level_4_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Food_allerg_level_4_flagColumn)
		End Function

		Public Function IsFood_allerg_level_5_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Food_allerg_level_5_flagColumn)
		End Function

		Public Function IsFood_allerg_level_6_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Food_allerg_level_6_flagColumn)
		End Function

		''' <summary>
		''' Drug_allergy and Dosage each have one check, matching their single columns.
		''' </summary>
		Public Function IsDrug_allergy_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Drug_allergy_flagColumn)
		End Function

		Public Function IsDosage_flagColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Dosage_flagColumn)
		End Function

		Public Function IsBase_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Base_idColumn)
		End Function

		''' <summary>
		''' Test before reading Create_date, because the Date getter throws on DBNull just as the
		''' Integer and Boolean ones do.
		''' </summary>
		Public Function IsCreate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Create_dateColumn)
		End Function

		Public Function IsCreate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Create_user_idColumn)
		End Function

		Public Function IsUpdate_dateColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Update_dateColumn)
		End Function

		Public Function IsUpdate_user_idColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Update_user_idColumn)
		End Function

		''' <summary>
		''' Test before reading Data_state, since the enum getter also throws on DBNull.
		''' </summary>
		Public Function IsData_stateColumnNull() As Boolean
			Return Me.IsNull(Me.m_ContraindicationTable.Data_stateColumn)
		End Function

		''' <summary>
		''' Each SetXxxColumnNull writes System.Convert.DBNull through the same indexer as the
		''' setters, so it raises the same change events and RowState update. Whether DBNull is
		''' accepted depends on the column's AllowDBNull setting in ContraindicationTable.
		''' </summary>
		Public Sub SetContraindication_idColumnNull()
			' After this call, IsContraindication_idColumnNull returns True and the
			' Contraindication_id getter throws until a value is assigned again.
			Me(Me.m_ContraindicationTable.Contraindication_idColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetStaff_idColumnNull()
			Me(Me.m_ContraindicationTable.Staff_idColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Clears one level flag only, and the other five Incompatible_drugs flags keep their
		''' values.
		''' </summary>
		Public Sub SetIncompatible_drugs_level_1_flagColumnNull()
			Me(Me.m_ContraindicationTable.Incompatible_drugs_level_1_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetIncompatible_drugs_level_2_flagColumnNull()
			Me(Me.m_ContraindicationTable.Incompatible_drugs_level_2_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetIncompatible_drugs_level_3_flagColumnNull()
			Me(Me.m_ContraindicationTable.Incompatible_drugs_level_3_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetIncompatible_drugs_level_4_flagColumnNull()
			Me(Me.m_ContraindicationTable.Incompatible_drugs_level_4_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetIncompatible_drugs_level_5_flagColumnNull()
			Me(Me.m_ContraindicationTable.Incompatible_drugs_level_5_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetIncompatible_drugs_level_6_flagColumnNull()
			Me(Me.m_ContraindicationTable.Incompatible_drugs_level_6_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetContraindication_level_1_flagColumnNull()
			Me(Me.m_ContraindicationTable.Contraindication_level_1_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetContraindication_level_2_flagColumnNull()
			Me(Me.m_ContraindicationTable.Contraindication_level_2_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetContraindication_level_3_flagColumnNull()
			Me(Me.m_ContraindicationTable.Contraindication_level_3_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetContraindication_level_4_flagColumnNull()
			Me(Me.m_ContraindicationTable.Contraindication_level_4_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetContraindication_level_5_flagColumnNull()
			Me(Me.m_ContraindicationTable.Contraindication_level_5_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetContraindication_level_6_flagColumnNull()
			Me(Me.m_ContraindicationTable.Contraindication_level_6_flagColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Target_age flags are cleared one column at a time. No member here clears a whole group
		''' at once.
		''' </summary>
		Public Sub SetTarget_age_level_1_flagColumnNull()
			Me(Me.m_ContraindicationTable.Target_age_level_1_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetTarget_age_level_2_flagColumnNull()
			Me(Me.m_ContraindicationTable.Target_age_level_2_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetTarget_age_level_3_flagColumnNull()
			Me(Me.m_ContraindicationTable.Target_age_level_3_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetTarget_age_level_4_flagColumnNull()
			Me(Me.m_ContraindicationTable.Target_age_level_4_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetTarget_age_level_5_flagColumnNull()
			Me(Me.m_ContraindicationTable.Target_age_level_5_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetTarget_age_level_6_flagColumnNull()
			Me(Me.m_ContraindicationTable.Target_age_level_6_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetFood_allerg_level_1_flagColumnNull()
			Me(Me.m_ContraindicationTable.Food_allerg_level_1_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetFood_allerg_level_2_flagColumnNull()
			Me(Me.m_ContraindicationTable.Food_allerg_level_2_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetFood_allerg_level_3_flagColumnNull()
			Me(Me.m_ContraindicationTable.Food_allerg_level_3_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetFood_allerg_level_4_flagColumnNull()
			Me(Me.m_ContraindicationTable.Food_allerg_level_4_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetFood_allerg_level_5_flagColumnNull()
			Me(Me.m_ContraindicationTable.Food_allerg_level_5_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetFood_allerg_level_6_flagColumnNull()
			Me(Me.m_ContraindicationTable.Food_allerg_level_6_flagColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Clearing Drug_allergy leaves Dosage and every level flag unchanged.
		''' </summary>
		Public Sub SetDrug_allergy_flagColumnNull()
			Me(Me.m_ContraindicationTable.Drug_allergy_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetDosage_flagColumnNull()
			Me(Me.m_ContraindicationTable.Dosage_flagColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetBase_idColumnNull()
			Me(Me.m_ContraindicationTable.Base_idColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Clearing Create_date leaves Create_user_id as it is, so clear that column separately if
		''' both should be empty.
		''' </summary>
		Public Sub SetCreate_dateColumnNull()
			Me(Me.m_ContraindicationTable.Create_dateColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetCreate_user_idColumnNull()
			Me(Me.m_ContraindicationTable.Create_user_idColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetUpdate_dateColumnNull()
			Me(Me.m_ContraindicationTable.Update_dateColumn) = System.Convert.DBNull
		End Sub

		Public Sub SetUpdate_user_idColumnNull()
			Me(Me.m_ContraindicationTable.Update_user_idColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Last of the clearing subs. There is one per column, 34 in all, matching the 34
		''' properties and the 34 IsNull functions.
		''' </summary>
		Public Sub SetData_stateColumnNull()
			Me(Me.m_ContraindicationTable.Data_stateColumn) = System.Convert.DBNull
		End Sub
	End Class

#End Region
End Namespace
