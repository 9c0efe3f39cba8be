Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.Text

Namespace Schema

    ''' <summary>
    ''' A typed row with one property for each column of the dental formula search view, plus an
    ''' Is...ColumnNull test and a Set...ColumnNull writer for each column. DebuggerStepThrough
    ''' makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Dental_formula_search_viewRow
        Inherits System.Data.DataRow
        
        ''' <summary>
        ''' Set once in the constructor and never reassigned in this class, so every accessor reads
        ''' columns from the same table.
        ''' </summary>
        Private m_Dental_formula_search_viewTable As Dental_formula_search_viewTable
        
        ''' <summary>
        ''' The constructor is Friend and needs a DataRowBuilder, which only the DataTable machinery
        ''' supplies. Rows are therefore obtained from the table, not constructed directly.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The typed table is cast once here so every accessor can reach its columns without
            ' recasting. If the row's table is any other DataTable type, CType throws
            ' InvalidCastException and the row is never built, so a row of this class can only
            ' belong to a Dental_formula_search_viewTable.
            Me.m_Dental_formula_search_viewTable = CType(Me.Table,Dental_formula_search_viewTable)
        End Sub
        
        ''' <summary>
        ''' The getter reads the row's default version. That is the proposed value while an edit
        ''' opened by BeginEdit is still open, and the current value otherwise. A caller that reads
        ''' Dental_formula_id in the middle of an edit therefore sees the number it just wrote, even
        ''' before EndEdit commits it.
        ''' </summary>
        Public Property Dental_formula_id() As Integer
            Get
                ' Like every value getter in this class, this cast throws InvalidCastException
                ' when the column holds DBNull, because DBNull converts to no Integer, String,
                ' Date, Boolean or Decimal. Call the matching Is...ColumnNull function first for
                ' any column that may be empty. On a deleted row the indexer itself throws
                ' DeletedRowInaccessibleException before any cast.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Dental_formula_idColumn),Integer)
            End Get
            Set
                ' Assigning through the row indexer raises the table's ColumnChanging and
                ' ColumnChanged events. An exception from a handler, a read-only column or a
                ' constraint comes out of this setter. Between BeginEdit and EndEdit the value is
                ' held as the proposed version, not the current one.
                Me(Me.m_Dental_formula_search_viewTable.Dental_formula_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, with 42 stored, Patient_id returns 42 and IsPatient_idColumnNull returns
        ''' False. After SetPatient_idColumnNull the test returns True and this getter throws.
        ''' Patient_id and Dental_formula_id are separate columns, so each row carries both numbers,
        ''' and neither accessor reads or writes the other.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                ' Option Strict is Off for this file, so CType on the Object from the indexer is a
                ' runtime VB conversion rather than a bare unbox. An Int32 value passes through
                ' unchanged. If the column's DataType were Decimal or Double, a stored 2.5 would
                ' be rounded to even and come back as 2, and 3.5 would come back as 4.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Patient_idColumn),Integer)
            End Get
            Set
                ' The Integer is boxed and handed to the row, which stores it under the column's
                ' DataType. When the row is Unchanged and no edit is open, a successful write
                ' moves its RowState to Modified, so code that later collects changed rows will
                ' include this one.
                Me(Me.m_Dental_formula_search_viewTable.Patient_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The text comes back exactly as stored, with no trimming or case change. Spaces held in
        ''' the column survive the read, so comparing Medical_no with text that was trimmed
        ''' elsewhere can report a mismatch for what looks like the same number.
        ''' </summary>
        Public Property Medical_no() As String
            Get
                ' String getters behave the same way. A null Medical_no throws instead of
                ' returning Nothing or an empty string.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Medical_noColumn),String)
            End Get
            Set
                ' The text is stored as given. If the table sets a MaxLength on this column and
                ' the new text is longer, the row rejects the write with an exception and the
                ' previous value stays in place.
                Me(Me.m_Dental_formula_search_viewTable.Medical_noColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Patient_name is one of several patient name columns on this row, with Patient_name_kana,
        ''' Birth_name, Receipt_name and Other_name. No accessor falls back from one to another, so
        ''' a null Patient_name still throws even when a kana or receipt name is present.
        ''' </summary>
        Public Property Patient_name() As String
            Get
                ' With Option Strict Off, CType to String also converts values that are not text.
                ' If the column held the number 12, this read would return the string "12". DBNull
                ' is not converted this way and still throws.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Patient_nameColumn),String)
            End Get
            Set
                ' Writing Patient_name changes this column alone. A rename that has to show in
                ' every related name column needs each of them written separately, and
                ' Patient_name_kana in particular is not derived from it here.
                Me(Me.m_Dental_formula_search_viewTable.Patient_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A null Examination_date throws on read. Assigning Nothing stores Date.MinValue rather
        ''' than null, which then reads back as a real date.
        ''' </summary>
        Public Property Examination_date() As Date
            Get
                ' The Date returned carries a time of day as well as a calendar day. Two
                ' examinations on the same day at different times compare unequal with =, so
                ' callers that mean the same day should compare the Date part of each value.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Examination_dateColumn),Date)
            End Get
            Set
                ' Date is a value type, so this setter always hands the row some date and has no
                ' way to express empty. Only SetExamination_dateColumnNull puts the column back to
                ' null.
                Me(Me.m_Dental_formula_search_viewTable.Examination_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The tooth properties run in chart order using two-digit tooth numbers. The first digit
        ''' is the quadrant and the second is the position counted from the midline. Upper right
        ''' runs 18 down to 11, upper left 21 up to 28, lower right 48 down to 41, and lower left 31
        ''' up to 38. Declaration order is therefore not numeric order.
        ''' </summary>
        Public Property Tooth_18() As Integer
            Get
                ' The tooth value comes back as whatever integer the column holds. Nothing here
                ' checks it against a set of allowed values, so 0, a negative number or an
                ' unexpectedly large number is returned without complaint.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_18Column),Integer)
            End Get
            Set
                ' The write touches Tooth_18 alone. No other tooth, gum or comment column is read
                ' or changed, so updating a chart one tooth at a time costs one column write, and
                ' one pair of column-change events, per call.
                Me(Me.m_Dental_formula_search_viewTable.Tooth_18Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each tooth has an Integer column and a separate code column, and each setter touches
        ''' only its own column. Writing Tooth_18 leaves Tooth_18_code unchanged, so callers must
        ''' keep the two in step, including when one of them is set to null.
        ''' </summary>
        Public Property Tooth_18_code() As String
            Get
                ' Because the code is held as text, leading zeros and letters are kept. A code
                ' written as "07" reads back as "07", whereas the Integer column would hold 7.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_18_codeColumn),String)
            End Get
            Set
                ' Writing the code raises its own ColumnChanging and ColumnChanged events,
                ' separate from those for Tooth_18. A handler watching one tooth therefore sees
                ' two pairs of events when a caller writes both the value and the code.
                Me(Me.m_Dental_formula_search_viewTable.Tooth_18_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth_17 and each later tooth follow the pattern set by Tooth_18. Each has an Integer
        ''' column read with CType and a paired _code String column. Each column also has one
        ''' Is...ColumnNull test and one Set...ColumnNull writer, and all of them reach the column
        ''' through the table reference cached in the constructor.
        ''' </summary>
        Public Property Tooth_17() As Integer
            Get
                ' Reading Tooth_17 on a row whose tooth columns were never filled throws rather
                ' than returning 0. A chart display that loops over teeth should call
                ' IsTooth_17ColumnNull first and treat True as no entry.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_17Column),Integer)
            End Get
            Set
                ' Assigning 0 stores the number 0, which is a real value, so IsTooth_17ColumnNull
                ' then returns False. Zero and null are two distinct states for this column, and
                ' only the Set...ColumnNull writer produces the second.
                Me(Me.m_Dental_formula_search_viewTable.Tooth_17Column) = value
            End Set
        End Property
        
        Public Property Tooth_17_code() As String
            Get
                ' For example, a row with Tooth_17 holding 2 and a null Tooth_17_code returns 2
                ' from Tooth_17 but throws here, because the two columns are tested and read
                ' independently.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_17_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_17_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' By the numbering rule above, 16 is quadrant 1, position 6 from the midline. Its value
        ''' and code columns are independent of each other and of the teeth on either side.
        ''' </summary>
        Public Property Tooth_16() As Integer
            Get
                ' Reading has no side effects. The getter raises no events and leaves RowState
                ' alone, so a display can read every tooth column as often as it needs without
                ' marking the row changed.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_16Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_16Column) = value
            End Set
        End Property
        
        Public Property Tooth_16_code() As String
            Get
                ' For example, Tooth_16_code = "" followed by this read returns an empty string,
                ' whereas SetTooth_16_codeColumnNull followed by this read throws. Code that shows
                ' a blank for both cases must branch on IsTooth_16_codeColumnNull.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_16_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_16_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 15 is quadrant 1, position 5. Sorting tooth numbers in ascending order puts it after 14
        ''' and before 16, which is the reverse of the order in which the upper-right properties are
        ''' declared.
        ''' </summary>
        Public Property Tooth_15() As Integer
            Get
                ' If the column's DataType is Int32, this conversion cannot overflow. If it were a
                ' wider integer type, a stored value above 2147483647 would make CType throw
                ' OverflowException rather than InvalidCastException, which is a second way for
                ' this getter to fail.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_15Column),Integer)
            End Get
            Set
                ' On a row in the Deleted state this setter throws
                ' DeletedRowInaccessibleException, just as the getter does. A deleted row can be
                ' neither read nor written through these properties until RejectChanges brings it
                ' back.
                Me(Me.m_Dental_formula_search_viewTable.Tooth_15Column) = value
            End Set
        End Property
        
        Public Property Tooth_15_code() As String
            Get
                ' For example, after Tooth_15_code = "A" with Tooth_15 left null, this getter
                ' returns "A" while Tooth_15 throws. IsTooth_15_codeColumnNull reports False and
                ' IsTooth_15ColumnNull reports True.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_15_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_15_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' On a row made with NewRow and not yet added to the table's Rows, this getter and setter
        ''' already work. The row stays Detached until it is added, and any column not yet written
        ''' holds that column's DefaultValue.
        ''' </summary>
        Public Property Tooth_14() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_14Column),Integer)
            End Get
            Set
                ' Assigning the value that is already stored still goes through the indexer and
                ' still raises the column-change events. A handler therefore cannot take an event
                ' as proof that the value differs from before.
                Me(Me.m_Dental_formula_search_viewTable.Tooth_14Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Checking for a fully empty tooth takes two calls, IsTooth_14ColumnNull and
        ''' IsTooth_14_codeColumnNull. Either one alone can return False while the other returns
        ''' True.
        ''' </summary>
        Public Property Tooth_14_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_14_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_14_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 13 is quadrant 1, position 3. A caller that builds a property name from a tooth number,
        ''' such as Tooth_ followed by 13, finds a matching property only for positions 1 to 8 in
        ''' quadrants 1 to 4. There is no Tooth_10, Tooth_19 or Tooth_50.
        ''' </summary>
        Public Property Tooth_13() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_13Column),Integer)
            End Get
            Set
                ' Between BeginEdit and CancelEdit, a value written here is discarded, and the
                ' getter then returns the value held before BeginEdit.
                Me(Me.m_Dental_formula_search_viewTable.Tooth_13Column) = value
            End Set
        End Property
        
        Public Property Tooth_13_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_13_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_13_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 12 is position 2 in quadrant 1. The class computes no neighbours, so which tooth sits
        ''' next to Tooth_12 has to come from the tooth numbers themselves, not from anything a
        ''' property returns.
        ''' </summary>
        Public Property Tooth_12() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_12Column),Integer)
            End Get
            Set
                ' RejectChanges on the row restores Tooth_12 to its value at the last
                ' AcceptChanges, including null if it was null then. Until changes are accepted,
                ' this write can still be rolled back.
                Me(Me.m_Dental_formula_search_viewTable.Tooth_12Column) = value
            End Set
        End Property
        
        Public Property Tooth_12_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_12_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_12_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth_11 is the last upper-right tooth in property order. Gum_11 further down carries
        ''' the same number but is a different column, and writing one never affects the other.
        ''' </summary>
        Public Property Tooth_11() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_11Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_11Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This code column sits at the upper midline. The properties then jump to Tooth_21, so a
        ''' loop that walks properties in declaration order crosses from quadrant 1 to quadrant 2
        ''' here.
        ''' </summary>
        Public Property Tooth_11_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_11_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_11_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Crossing the upper midline, 11 is followed by 21, and numbering then climbs toward 28 at
        ''' the back of the upper left.
        ''' </summary>
        Public Property Tooth_21() As Integer
            Get
                ' Quadrant 2 mirrors quadrant 1 across the midline. 21 sits at the same position
                ' from the midline as 11, 22 as 12, and so on up to 28 and 18. The mirrored
                ' columns are unrelated, so copying one side of the chart to the other is left to
                ' the caller.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_21Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_21Column) = value
            End Set
        End Property
        
        Public Property Tooth_21_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_21_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_21_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, Tooth_22 = 5 followed by SetTooth_22ColumnNull leaves IsTooth_22ColumnNull
        ''' returning True, while Tooth_22_code still holds whatever code it held before.
        ''' </summary>
        Public Property Tooth_22() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_22Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_22Column) = value
            End Set
        End Property
        
        Public Property Tooth_22_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_22_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_22_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter reads only the default version. If the value held at the last AcceptChanges
        ''' differs, it is not reachable through this property; a caller needs the row indexer with
        ''' DataRowVersion.Original for that.
        ''' </summary>
        Public Property Tooth_23() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_23Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_23Column) = value
            End Set
        End Property
        
        Public Property Tooth_23_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_23_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_23_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth_24 is quadrant 2, position 4. Like every tooth getter, it returns a plain Integer
        ''' with no unit or category attached, and what the number means is left to the code that
        ''' reads it.
        ''' </summary>
        Public Property Tooth_24() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_24Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_24Column) = value
            End Set
        End Property
        
        Public Property Tooth_24_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_24_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_24_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' As an example of the numbering, 25 splits into quadrant 2 and position 5. It therefore
        ''' sits five places from the upper midline, on the side opposite Tooth_15.
        ''' </summary>
        Public Property Tooth_25() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_25Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_25Column) = value
            End Set
        End Property
        
        Public Property Tooth_25_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_25_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_25_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth 26 is also one half of the Gum_26_27 site further down. Writing Tooth_26 does not
        ''' touch that gum column, and the gum accessors never read this tooth.
        ''' </summary>
        Public Property Tooth_26() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_26Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_26Column) = value
            End Set
        End Property
        
        Public Property Tooth_26_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_26_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_26_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth 27 is the other half of the Gum_26_27 site. A value recorded for that gum site
        ''' leaves both tooth columns as they were.
        ''' </summary>
        Public Property Tooth_27() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_27Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_27Column) = value
            End Set
        End Property
        
        Public Property Tooth_27_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_27_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_27_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth_28 is the last upper tooth, and position 8 is the highest in any quadrant here. A
        ''' loop over one quadrant therefore runs positions 1 through 8, which gives 16 tooth
        ''' properties per jaw and 32 in all, each with its own code column.
        ''' </summary>
        Public Property Tooth_28() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_28Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_28Column) = value
            End Set
        End Property
        
        Public Property Tooth_28_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_28_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_28_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The lower jaw starts at 48, the rear of the lower right, and counts down to the midline.
        ''' Code that walks teeth by number should build its own order rather than rely on property
        ''' order.
        ''' </summary>
        Public Property Tooth_48() As Integer
            Get
                ' Quadrant 4 mirrors quadrant 3 across the lower midline. 48 sits at position 8 on
                ' the lower right, as 38 does on the lower left, and their columns are unrelated.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_48Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_48Column) = value
            End Set
        End Property
        
        Public Property Tooth_48_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_48_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_48_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth 47 is one half of the Gum_47_46 site. The gum column is named in chart order for
        ''' this quadrant, higher number first, matching the way the lower-right properties count
        ''' down.
        ''' </summary>
        Public Property Tooth_47() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_47Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_47Column) = value
            End Set
        End Property
        
        Public Property Tooth_47_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_47_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_47_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth 46 is the other half of the Gum_47_46 site. Writing either tooth or the gum site
        ''' leaves the other two columns as they were.
        ''' </summary>
        Public Property Tooth_46() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_46Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_46Column) = value
            End Set
        End Property
        
        Public Property Tooth_46_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_46_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_46_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, IsTooth_45ColumnNull returns True on a new row whose Tooth_45 column
        ''' defaults to DBNull. After Tooth_45 = 1 it returns False, and after SetTooth_45ColumnNull
        ''' it returns True again.
        ''' </summary>
        Public Property Tooth_45() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_45Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_45Column) = value
            End Set
        End Property
        
        Public Property Tooth_45_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_45_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_45_codeColumn) = value
            End Set
        End Property
        
        Public Property Tooth_44() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_44Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_44Column) = value
            End Set
        End Property
        
        Public Property Tooth_44_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_44_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_44_codeColumn) = value
            End Set
        End Property
        
        Public Property Tooth_43() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_43Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_43Column) = value
            End Set
        End Property
        
        Public Property Tooth_43_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_43_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_43_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 42 is position 2 in quadrant 4. Numeric order would place 42 right after 41, but here 41
        ''' follows 42, and the next tooth property after 41 is 31.
        ''' </summary>
        Public Property Tooth_42() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_42Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_42Column) = value
            End Set
        End Property
        
        Public Property Tooth_42_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_42_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_42_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth_41 is the last lower-right tooth in property order. It is the lower counterpart of
        ''' Tooth_11 at the upper midline.
        ''' </summary>
        Public Property Tooth_41() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_41Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_41Column) = value
            End Set
        End Property
        
        Public Property Tooth_41_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_41_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_41_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Crossing the lower midline, 41 is followed by 31, and numbering climbs to 38 at the back
        ''' of the lower left.
        ''' </summary>
        Public Property Tooth_31() As Integer
            Get
                ' Gum_31 further down carries the same number as this tooth but is a separate
                ' column, just as Gum_11 is separate from Tooth_11.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_31Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_31Column) = value
            End Set
        End Property
        
        Public Property Tooth_31_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_31_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_31_codeColumn) = value
            End Set
        End Property
        
        Public Property Tooth_32() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_32Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_32Column) = value
            End Set
        End Property
        
        Public Property Tooth_32_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_32_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_32_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth_33 is position 3 in quadrant 3, the same position in the lower jaw that Tooth_23
        ''' holds in the upper. The two columns are independent.
        ''' </summary>
        Public Property Tooth_33() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_33Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_33Column) = value
            End Set
        End Property
        
        Public Property Tooth_33_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_33_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_33_codeColumn) = value
            End Set
        End Property
        
        Public Property Tooth_34() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_34Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_34Column) = value
            End Set
        End Property
        
        Public Property Tooth_34_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_34_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_34_codeColumn) = value
            End Set
        End Property
        
        Public Property Tooth_35() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_35Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_35Column) = value
            End Set
        End Property
        
        Public Property Tooth_35_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_35_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_35_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth 36 is one half of the Gum_36_37 site. That site is named lower number first
        ''' because quadrant 3 counts upward in chart order, as quadrant 2 does with Gum_26_27.
        ''' </summary>
        Public Property Tooth_36() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_36Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_36Column) = value
            End Set
        End Property
        
        Public Property Tooth_36_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_36_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_36_codeColumn) = value
            End Set
        End Property
        
        Public Property Tooth_37() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_37Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_37Column) = value
            End Set
        End Property
        
        Public Property Tooth_37_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_37_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_37_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tooth_38 is the last tooth property. After it come the chart-wide comment and the gum
        ''' columns, so code that walks properties in order leaves the teeth here.
        ''' </summary>
        Public Property Tooth_38() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_38Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_38Column) = value
            End Set
        End Property
        
        Public Property Tooth_38_code() As String
            Get
                ' This is the last tooth code column. Each of the 32 tooth values has a code
                ' column like this one, and each pair is cleared with its own two Set...ColumnNull
                ' writers.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_38_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Tooth_38_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A single comment column serves the whole tooth chart. It is not tied to any one tooth,
        ''' so per-tooth notes have no slot of their own.
        ''' </summary>
        Public Property Tooth_comment() As String
            Get
                ' For example, a caller that wants a note about tooth 16 alone has to write it
                ' into this shared text. Reading it back gives the whole text, with nothing that
                ' splits it by tooth.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Tooth_commentColumn),String)
            End Get
            Set
                ' Writing the comment replaces the whole text, and nothing here appends. A caller
                ' adding a line must read the old text first, treat a null comment as empty, and
                ' then write the combined text.
                Me(Me.m_Dental_formula_search_viewTable.Tooth_commentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each gum column is named after the tooth, or pair of adjacent teeth, it covers. For
        ''' example, 17_16 spans upper-right teeth 17 and 16. Only six gum sites exist, so a finding
        ''' on any other tooth has no column of its own.
        ''' </summary>
        Public Property Gum_17_16() As Integer
            Get
                ' Gum values are Integers like the tooth values and follow the same read rules. A
                ' null site throws here, and IsGum_17_16ColumnNull is the test to call first.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_17_16Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_17_16Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The gum code is stored apart from Gum_17_16 in the same way as the tooth codes, and
        ''' neither setter updates the other.
        ''' </summary>
        Public Property Gum_17_16_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_17_16_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_17_16_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gum_11 covers a single tooth rather than a pair, as Gum_31 does on the lower jaw. The
        ''' six sites are 17_16, 11 and 26_27 on the upper jaw and 47_46, 31 and 36_37 on the lower.
        ''' </summary>
        Public Property Gum_11() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_11Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_11Column) = value
            End Set
        End Property
        
        Public Property Gum_11_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_11_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_11_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This pair is named lower number first because quadrant 2 counts upward in chart order.
        ''' Gum_17_16 in quadrant 1 counts down instead.
        ''' </summary>
        Public Property Gum_26_27() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_26_27Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_26_27Column) = value
            End Set
        End Property
        
        Public Property Gum_26_27_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_26_27_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_26_27_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, with Gum_47_46 = 2 and Gum_47_46_code null, this getter returns 2 while the
        ''' code getter throws. Each half of the pair has its own null test.
        ''' </summary>
        Public Property Gum_47_46() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_47_46Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_47_46Column) = value
            End Set
        End Property
        
        Public Property Gum_47_46_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_47_46_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_47_46_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gum_31 is the lower counterpart of Gum_11, a single-tooth site at the lower midline.
        ''' </summary>
        Public Property Gum_31() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_31Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_31Column) = value
            End Set
        End Property
        
        Public Property Gum_31_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_31_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_31_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gum_36_37 mirrors Gum_26_27 on the lower jaw. The two are independent columns.
        ''' </summary>
        Public Property Gum_36_37() As Integer
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_36_37Column),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_36_37Column) = value
            End Set
        End Property
        
        Public Property Gum_36_37_code() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_36_37_codeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_36_37_codeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A single free-text column covers all six gum sites.
        ''' </summary>
        Public Property Gum_comment() As String
            Get
                ' As with Tooth_comment, writing this replaces the whole text. The tooth and gum
                ' comment columns never share content here, so a caller moving a note from one to
                ' the other has to write both.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Gum_commentColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Gum_commentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Doctor_id and Doctor_name are separate columns. Setting the id does not look up or
        ''' change the name, so both must be set together to stay consistent.
        ''' </summary>
        Public Property Doctor_id() As Integer
            Get
                ' Doctor_id and Hygienist_id are both Integers but separate columns, and nothing
                ' here stops the same id from being written to both. Reading Doctor_id on a row
                ' with no doctor recorded throws.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Doctor_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Doctor_idColumn) = value
            End Set
        End Property
        
        Public Property Doctor_name() As String
            Get
                ' Doctor_name is its own column, so it can hold a name that no longer matches
                ' Doctor_id once either of them has been written alone.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Doctor_nameColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Doctor_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with the doctor, the hygienist id and name are independent columns and are not kept
        ''' in step here.
        ''' </summary>
        Public Property Hygienist_id() As Integer
            Get
                ' Hygienist_id is read and written like Doctor_id. A row can carry a doctor with
                ' no hygienist, or the reverse, and each side is tested by its own null function.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Hygienist_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Hygienist_idColumn) = value
            End Set
        End Property
        
        Public Property Hygienist_name() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Hygienist_nameColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Hygienist_nameColumn) = value
            End Set
        End Property
        
        Public Property Patient_name_kana() As String
            Get
                ' Sorting or matching by this column uses the text as stored. Nothing here fills
                ' it from Patient_name when that changes.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Patient_name_kanaColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Patient_name_kanaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean flags hold three states: True, False and null. Reading a null flag throws, so an
        ''' unknown marriage status can only be detected through IsMarriage_flagColumnNull.
        ''' </summary>
        Public Property Marriage_flag() As Boolean
            Get
                ' With Option Strict Off, CType to Boolean also converts numbers. A stored 0 reads
                ' as False, and any other number, such as 1 or -1, reads as True. A Boolean value
                ' passes through unchanged.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Marriage_flagColumn),Boolean)
            End Get
            Set
                ' Setting False records a known no, not an unknown. Only
                ' SetMarriage_flagColumnNull puts the column back into the unknown state.
                Me(Me.m_Dental_formula_search_viewTable.Marriage_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Birth_name and Receipt_name are independent of Patient_name, and none of them is derived
        ''' from another here.
        ''' </summary>
        Public Property Birth_name() As String
            Get
                ' Birth_name reads like any other string column here. A null value throws, so test
                ' IsBirth_nameColumnNull before showing it.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Birth_nameColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Birth_nameColumn) = value
            End Set
        End Property
        
        Public Property Receipt_name() As String
            Get
                ' Receipt_name is stored text, and it is not rebuilt from Patient_name or
                ' Birth_name when either of them changes.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Receipt_nameColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Receipt_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, with 1 stored, the getter converts it to the Integer 1 and returns the Sex
        ''' value 1. With 99 stored and no Sex member of that value, it returns a Sex holding 99,
        ''' and its ToString gives "99" rather than a member name.
        ''' </summary>
        Public Property Sex_kbn() As Enums.Sex
            Get
                ' The stored value is converted to Integer first and then cast to the enum. An
                ' enum cast does not check that a member exists, so an integer with no matching
                ' Sex member comes back as that raw number rather than failing. A null column
                ' fails at the Integer step with InvalidCastException, so test IsSex_kbnColumnNull
                ' before reading.
                Return CType(CType(Me(Me.m_Dental_formula_search_viewTable.Sex_kbnColumn),Integer),FENDAZA.Common.Enums.Sex)
            End Get
            Set
                ' The enum value is passed to the row as given. How it is stored depends on the
                ' DataType of Sex_kbnColumn as the table defines it, and the getter reads it back
                ' only if that stored value converts to Integer.
                Me(Me.m_Dental_formula_search_viewTable.Sex_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A null Birth_date throws on read. Code that sorts patients by birth date has to decide
        ''' where rows with IsBirth_dateColumnNull True belong, since this getter cannot return a
        ''' value for them.
        ''' </summary>
        Public Property Birth_date() As Date
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Birth_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Birth_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Age is a stored column, not computed from Birth_date. Setting Birth_date never changes
        ''' Age, so the two can disagree. For example, moving Birth_date back one year leaves Age as
        ''' it was.
        ''' </summary>
        Public Property Age() As Integer
            Get
                ' Age and Birth_date have separate null tests. A row can have Age without
                ' Birth_date, or the reverse, and each getter needs only its own column to be
                ' non-null.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.AgeColumn),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.AgeColumn) = value
            End Set
        End Property
        
        Public Property Home_phone() As String
            Get
                ' The phone number is text, so leading zeros, hyphens and spaces survive. A number
                ' starting with 0 reads back with that 0, which an Integer column would drop.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Home_phoneColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Home_phoneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is stored apart from Home_phone. It can be True while the number is null, and
        ''' clearing the number leaves the flag as it was.
        ''' </summary>
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                ' For example, on a row with Home_phone null and this flag True, Home_phone throws
                ' while this getter returns True. The two answers come from different columns and
                ' can disagree.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Contactable_home_phone_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Contactable_home_phone_flagColumn) = value
            End Set
        End Property
        
        Public Property Mobile_phone() As String
            Get
                ' Mobile_phone is text in the same way as Home_phone. The two numbers are
                ' independent, and clearing one leaves the other as it was.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Mobile_phoneColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Mobile_phoneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is independent of Mobile_phone, with the same pairing rule as the home phone.
        ''' </summary>
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                ' With Option Strict Off, a numeric value here converts to Boolean the same way as
                ' the other flags: nonzero gives True and zero gives False.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Contactable_mobile_phone_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Contactable_mobile_phone_flagColumn) = value
            End Set
        End Property
        
        Public Property Fax() As String
            Get
                ' Fax is text like the phone columns. A null Fax throws on read whatever
                ' Contactable_fax_flag holds.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.FaxColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.FaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is independent of Fax, and neither setter changes the other.
        ''' </summary>
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Contactable_fax_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Contactable_fax_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter has the same shape as Sex_kbn: the stored value must convert to Integer
        ''' before the enum cast. Under Option Strict Off, a column holding the text "2" would still
        ''' read as CallBy 2, while text that is not a number throws InvalidCastException.
        ''' </summary>
        Public Property Call_by_kbn() As Enums.CallBy
            Get
                ' Same two-step cast as Sex_kbn. An undefined CallBy number passes through
                ' unchecked, and null throws at the Integer conversion.
                Return CType(CType(Me(Me.m_Dental_formula_search_viewTable.Call_by_kbnColumn),Integer),FENDAZA.Common.Enums.CallBy)
            End Get
            Set
                ' The CallBy value written here is not checked for membership. A value produced by
                ' casting an arbitrary integer to CallBy is handed to the row as it is.
                Me(Me.m_Dental_formula_search_viewTable.Call_by_kbnColumn) = value
            End Set
        End Property
        
        Public Property Call_by_memo() As String
            Get
                ' Call_by_memo is free text independent of Call_by_kbn, and neither accessor reads
                ' the other.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Call_by_memoColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Call_by_memoColumn) = value
            End Set
        End Property
        
        Public Property Mail_personal() As String
            Get
                ' The address is stored as text with no format check here. Any string is accepted,
                ' including one that is not an address at all.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Mail_personalColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Mail_personalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The allowed flag is separate from the address in Mail_personal. Nothing here stops the
        ''' flag from being True with no address stored.
        ''' </summary>
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                ' For example, with Mail_personal null and this flag True, Mail_personal throws
                ' while this getter returns True. Code that relies on the flag must also check
                ' IsMail_personalColumnNull.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Mail_personal_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Mail_mobile() As String
            Get
                ' Mail_mobile is a second, independent address column. Mail_personal and
                ' Mail_mobile can hold the same text or different text, and neither is preferred
                ' here.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Mail_mobileColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Mail_mobileColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The allowed flag is separate from Mail_mobile and is not cleared when the address is set
        ''' to null.
        ''' </summary>
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Mail_mobile_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Zip_code_home() As String
            Get
                ' Postal codes are text, so leading zeros and separators are kept as written.
                ' Zip_code_home is not checked against Address_home1 or Address_home2.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Zip_code_homeColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Zip_code_homeColumn) = value
            End Set
        End Property
        
        Public Property Address_home1() As String
            Get
                ' Address_home1 and Address_home2 are separate columns that are never joined here.
                ' A caller building a full address must concatenate them itself and handle either
                ' line being null.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Address_home1Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Address_home1Column) = value
            End Set
        End Property
        
        Public Property Address_home2() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Address_home2Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Address_home2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The home flag is stored apart from the home address columns, and setting it does not
        ''' check that any address is present.
        ''' </summary>
        Public Property Dm_home_flag() As Boolean
            Get
                ' For example, a row with Dm_home_flag True and all three home address columns
                ' null is accepted, and each of those address getters throws on read.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Dm_home_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Dm_home_flagColumn) = value
            End Set
        End Property
        
        Public Property Other_name() As String
            Get
                ' Other_name is read and written on its own. It can be null while Zip_code_other
                ' or the other address lines are filled, and the reverse.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Other_nameColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Other_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The home and other addresses are parallel column sets. Writing one set never copies into
        ''' or clears the other.
        ''' </summary>
        Public Property Zip_code_other() As String
            Get
                ' The other postal code follows the home one: it is text, leading zeros are kept,
                ' and it is not checked against its address lines.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Zip_code_otherColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Zip_code_otherColumn) = value
            End Set
        End Property
        
        Public Property Address_other1() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Address_other1Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Address_other1Column) = value
            End Set
        End Property
        
        Public Property Address_other2() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Address_other2Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Address_other2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The other flag is independent of Other_name and the other-address columns.
        ''' </summary>
        Public Property Dm_other_flag() As Boolean
            Get
                ' Dm_home_flag and Dm_other_flag are independent. Both can be True, both can be
                ' False, or either can be null.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Dm_other_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Dm_other_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The first visit date is not compared with Reception_date or Examination_date here, so
        ''' any order between them is accepted.
        ''' </summary>
        Public Property First_visit_date() As Date
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.First_visit_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.First_visit_dateColumn) = value
            End Set
        End Property
        
        Public Property Precautions() As String
            Get
                ' Precautions is free text returned exactly as stored, including any line breaks
                ' it contains.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.PrecautionsColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.PrecautionsColumn) = value
            End Set
        End Property
        
        Public Property Occupation_name() As String
            Get
                ' Occupation_name is plain text, and nothing here limits it to a fixed list.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Occupation_nameColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Occupation_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A null flag is distinct from False. The getter throws on null, so call
        ''' IsDeath_flagColumnNull to tell "not recorded" from "no".
        ''' </summary>
        Public Property Death_flag() As Boolean
            Get
                ' For example, Death_flag True with Death_date null returns True here while
                ' Death_date throws. Death_flag False with a date stored returns False here while
                ' Death_date returns that date.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Death_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Death_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Death_date is independent of Death_flag. Setting the flag to False does not clear the
        ''' date, and setting a date does not raise the flag.
        ''' </summary>
        Public Property Death_date() As Date
            Get
                ' Code that checks for a recorded date of death should test IsDeath_dateColumnNull
                ' rather than compare with Date.MinValue. MinValue is a real stored value if it
                ' was ever written, and a null column throws before any comparison can run.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Death_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Death_dateColumn) = value
            End Set
        End Property
        
        Public Property Point_member_flag() As Boolean
            Get
                ' Point_member_flag is a three-state Boolean like the other flags here: True,
                ' False, or null, and IsPoint_member_flagColumnNull reports the null state.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Point_member_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Point_member_flagColumn) = value
            End Set
        End Property
        
        Public Property Introduce_name() As String
            Get
                ' Introduce_name is stored text only, and it is not tied to any id column here.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Introduce_nameColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Introduce_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Special names have three fixed slots. A fourth value has no column, and unused slots are
        ''' simply null.
        ''' </summary>
        Public Property Special_name1() As String
            Get
                ' For example, with Special_name1 null and Special_name2 = "X", reading slot 1
                ' throws while slot 2 returns "X". Slots are not packed toward the first.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Special_name1Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Special_name1Column) = value
            End Set
        End Property
        
        Public Property Special_name2() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Special_name2Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Special_name2Column) = value
            End Set
        End Property
        
        Public Property Special_name3() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Special_name3Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Special_name3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Height is a Decimal, so a fractional measurement is kept exactly rather than rounded to
        ''' binary floating point. Reading it while null throws.
        ''' </summary>
        Public Property Height() As Decimal
            Get
                ' For example, writing 170.5 stores 170.5 and reads back as 170.5. Adding Decimal
                ' readings such as 0.1 and 0.2 gives exactly 0.3, which Double arithmetic would
                ' not.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.HeightColumn),Decimal)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.HeightColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Weight is held as a Decimal on the same terms as Height.
        ''' </summary>
        Public Property Weight() As Decimal
            Get
                ' Height and Weight are separate columns with separate null tests. Nothing here
                ' derives one from the other or computes any ratio of the two.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.WeightColumn),Decimal)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.WeightColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Blood_rhway_kbn and Blood_abway_kbn are two separate enum columns, each with its own
        ''' null test, so one can be null while the other holds a value.
        ''' </summary>
        Public Property Blood_rhway_kbn() As Enums.BloodRhway
            Get
                ' Same two-step cast as Sex_kbn. A number with no BloodRhway member is returned as
                ' is, and a null column throws.
                Return CType(CType(Me(Me.m_Dental_formula_search_viewTable.Blood_rhway_kbnColumn),Integer),FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Blood_rhway_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, if the column holds 2, the getter returns the BloodAbway value 2. That is
        ''' whichever member has that value, or the bare number if no member has it.
        ''' </summary>
        Public Property Blood_abway_kbn() As Enums.BloodAbway
            Get
                ' Same two-step cast as Sex_kbn. BloodAbway is not validated here, and a null
                ' column throws.
                Return CType(CType(Me(Me.m_Dental_formula_search_viewTable.Blood_abway_kbnColumn),Integer),FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Blood_abway_kbnColumn) = value
            End Set
        End Property
        
        Public Property Smoking_flag() As Boolean
            Get
                ' Smoking_flag and Smoking_detail are separate. The detail can be filled while the
                ' flag is False or null, and the flag can be True with no detail.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Smoking_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Smoking_flagColumn) = value
            End Set
        End Property
        
        Public Property Smoking_detail() As String
            Get
                ' Smoking_detail is free text returned as stored. A null detail throws even when
                ' Smoking_flag is True.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Smoking_detailColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Smoking_detailColumn) = value
            End Set
        End Property
        
        Public Property Drinking_flag() As Boolean
            Get
                ' Drinking_flag follows the same three-state rule as Smoking_flag and is just as
                ' independent of its detail column.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Drinking_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Drinking_flagColumn) = value
            End Set
        End Property
        
        Public Property Drinking_detail() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Drinking_detailColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Drinking_detailColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Infections have three fixed slots, each a separate column. Removing the first does not
        ''' shift the second up.
        ''' </summary>
        Public Property Infection_name1() As String
            Get
                ' For example, with names in all three slots, SetInfection_name1ColumnNull leaves
                ' slot 1 null and slots 2 and 3 unchanged. A display that reads the slots in order
                ' therefore meets an exception on the first read unless it tests each slot.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Infection_name1Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Infection_name1Column) = value
            End Set
        End Property
        
        Public Property Infection_name2() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Infection_name2Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Infection_name2Column) = value
            End Set
        End Property
        
        Public Property Infection_name3() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Infection_name3Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Infection_name3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Allergies also have three fixed slots. Clearing Allergy_name1 leaves slots 2 and 3 where
        ''' they are.
        ''' </summary>
        Public Property Allergy_name1() As String
            Get
                ' The allergy slots and the infection slots are separate sets of three. An allergy
                ' name never moves into an infection slot, or back.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Allergy_name1Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Allergy_name1Column) = value
            End Set
        End Property
        
        Public Property Allergy_name2() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Allergy_name2Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Allergy_name2Column) = value
            End Set
        End Property
        
        Public Property Allergy_name3() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Allergy_name3Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Allergy_name3Column) = value
            End Set
        End Property
        
        Public Property Infection_remarks() As String
            Get
                ' Infection_remarks is one free-text column for infection notes, separate from the
                ' three Infection_name slots.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Infection_remarksColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Infection_remarksColumn) = value
            End Set
        End Property
        
        Public Property Medical_history() As String
            Get
                ' Medical_history is free text returned exactly as stored, and nothing here splits
                ' or parses it.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Medical_historyColumn),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Medical_historyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The other-clinic time is a String, not a Date, so any text is accepted and nothing here
        ''' parses or orders it.
        ''' </summary>
        Public Property Other_clinic_time_1() As String
            Get
                ' For example, "next week" and "10:30" are both accepted. Sorting rows by this
                ' column sorts the text, so "10:30" comes before "9:00" because 1 sorts before 9.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Other_clinic_time_1Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Other_clinic_time_1Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_content_1() As String
            Get
                ' Other_clinic_content_1 is free text paired by name with Other_clinic_time_1, and
                ' either can be null while the other holds text.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Other_clinic_content_1Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Other_clinic_content_1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The second other-clinic entry is an independent pair of columns. The time and content
        ''' are not required to be set together.
        ''' </summary>
        Public Property Other_clinic_time_2() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Other_clinic_time_2Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Other_clinic_time_2Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_content_2() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Other_clinic_content_2Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Other_clinic_content_2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Staff entries pair a job name with a person name in separate columns, and neither setter
        ''' checks the other.
        ''' </summary>
        Public Property Staff_job_name1() As String
            Get
                ' Staff_job_name1 and Staff_name1 form the first of two slots. Writing slot 1
                ' leaves slot 2 as it was.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Staff_job_name1Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Staff_job_name1Column) = value
            End Set
        End Property
        
        Public Property Staff_name1() As String
            Get
                ' For example, Staff_name1 = "A" with Staff_job_name1 null stores a name with no
                ' job. Reading the job then throws while the name returns "A".
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Staff_name1Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Staff_name1Column) = value
            End Set
        End Property
        
        Public Property Staff_job_name2() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Staff_job_name2Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Staff_job_name2Column) = value
            End Set
        End Property
        
        Public Property Staff_name2() As String
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Staff_name2Column),String)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Staff_name2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reception_date follows the same Date rules. Use SetReception_dateColumnNull to empty it,
        ''' not Nothing.
        ''' </summary>
        Public Property Reception_date() As Date
            Get
                ' Reception_date is a separate Date from Examination_date and First_visit_date. A
                ' row can carry all three, and any of them can be null.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Reception_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Reception_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This id and Patient_pconnect_create_date are independent columns. Setting one leaves the
        ''' other as it was.
        ''' </summary>
        Public Property Patient_pconnect_id() As Integer
            Get
                ' Patient_pconnect_id is an Integer like the other ids. Reading it on a row where
                ' it is null throws, so test IsPatient_pconnect_idColumnNull first.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Patient_pconnect_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Patient_pconnect_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_pconnect_create_date() As Date
            Get
                ' This create date is an ordinary stored Date. It is not stamped when
                ' Patient_pconnect_id is written.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Patient_pconnect_create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Patient_pconnect_create_dateColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                ' Base_id is an Integer read and written like the other ids, with no lookup or
                ' range check here.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Base_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The audit columns are not filled in by this class. Whoever creates or changes the row
        ''' must set Create_date, Create_user_id, Update_date and Update_user_id.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                ' Create_date carries a time of day. Nothing here compares it with Update_date, so
                ' an update date earlier than the create date is accepted.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                ' Create_user_id and Update_user_id are separate Integer columns, and writing one
                ' never copies into the other.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Create_user_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Changing any other property does not touch Update_date or Update_user_id.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Update_dateColumn),Date)
            End Get
            Set
                ' The setter stores the Date exactly as given, including its time of day. Nothing
                ' here rounds it to the second or to the day.
                Me(Me.m_Dental_formula_search_viewTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                ' Update_user_id is an Integer with no check that it matches any user, so any
                ' number is stored.
                Return CType(Me(Me.m_Dental_formula_search_viewTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Dental_formula_search_viewTable.Update_user_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, with 1 stored, the getter returns the DataState value 1. With a value no
        ''' member has, a Select Case that lists only the members reaches its Case Else, or no
        ''' branch at all if it has none.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                ' Same two-step cast as Sex_kbn. Any integer comes back as a DataState even if no
                ' member has that value, so code that switches on the result needs a default
                ' branch. A null column throws.
                Return CType(CType(Me(Me.m_Dental_formula_search_viewTable.Data_stateColumn),Integer),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                ' A DataState produced by casting an arbitrary integer, such as CType(99,
                ' Enums.DataState), is handed to the row here without any membership check.
                Me(Me.m_Dental_formula_search_viewTable.Data_stateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' On a row in the Deleted state this test itself throws DeletedRowInaccessibleException,
        ''' because it reads the same default version as the getters. Check RowState first when
        ''' scanning rows that may include deletions.
        ''' </summary>
        Public Function IsDental_formula_idColumnNull() As Boolean
            ' The null tests read the row's value without any conversion, so they avoid the cast
            ' that makes the getters throw. Use them to tell an empty column from a real value
            ' before reading.
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Dental_formula_idColumn)
        End Function
        
        ''' <summary>
        ''' For example, while IsPatient_idColumnNull returns True the caller skips Patient_id.
        ''' After Patient_id = 7 it returns False, and Patient_id returns 7.
        ''' </summary>
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Patient_idColumn)
        End Function
        
        ''' <summary>
        ''' Every Is...ColumnNull test in this class has the same one-line shape: IsNull on the
        ''' column object held by the cached table, with no conversion and no events.
        ''' </summary>
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Medical_noColumn)
        End Function
        
        ''' <summary>
        ''' During an open edit this test reads the proposed value, so it reports True right after
        ''' SetPatient_nameColumnNull, even before EndEdit.
        ''' </summary>
        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Patient_nameColumn)
        End Function
        
        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Examination_dateColumn)
        End Function
        
        ''' <summary>
        ''' For example, a chart loop calls the matching test for each tooth number. When
        ''' IsTooth_18ColumnNull returns False it reads Tooth_18; when it returns True it skips the
        ''' read, which would throw.
        ''' </summary>
        Public Function IsTooth_18ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_18Column)
        End Function
        
        ''' <summary>
        ''' The code column has its own test. A False from IsTooth_18ColumnNull says nothing about
        ''' Tooth_18_code.
        ''' </summary>
        Public Function IsTooth_18_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_18_codeColumn)
        End Function
        
        Public Function IsTooth_17ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_17Column)
        End Function
        
        Public Function IsTooth_17_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_17_codeColumn)
        End Function
        
        Public Function IsTooth_16ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_16Column)
        End Function
        
        Public Function IsTooth_16_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_16_codeColumn)
        End Function
        
        Public Function IsTooth_15ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_15Column)
        End Function
        
        Public Function IsTooth_15_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_15_codeColumn)
        End Function
        
        Public Function IsTooth_14ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_14Column)
        End Function
        
        Public Function IsTooth_14_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_14_codeColumn)
        End Function
        
        Public Function IsTooth_13ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_13Column)
        End Function
        
        Public Function IsTooth_13_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_13_codeColumn)
        End Function
        
        Public Function IsTooth_12ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_12Column)
        End Function
        
        Public Function IsTooth_12_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_12_codeColumn)
        End Function
        
        Public Function IsTooth_11ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_11Column)
        End Function
        
        Public Function IsTooth_11_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_11_codeColumn)
        End Function
        
        Public Function IsTooth_21ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_21Column)
        End Function
        
        Public Function IsTooth_21_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_21_codeColumn)
        End Function
        
        Public Function IsTooth_22ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_22Column)
        End Function
        
        Public Function IsTooth_22_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_22_codeColumn)
        End Function
        
        Public Function IsTooth_23ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_23Column)
        End Function
        
        Public Function IsTooth_23_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_23_codeColumn)
        End Function
        
        Public Function IsTooth_24ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_24Column)
        End Function
        
        Public Function IsTooth_24_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_24_codeColumn)
        End Function
        
        Public Function IsTooth_25ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_25Column)
        End Function
        
        Public Function IsTooth_25_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_25_codeColumn)
        End Function
        
        Public Function IsTooth_26ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_26Column)
        End Function
        
        Public Function IsTooth_26_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_26_codeColumn)
        End Function
        
        Public Function IsTooth_27ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_27Column)
        End Function
        
        Public Function IsTooth_27_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_27_codeColumn)
        End Function
        
        Public Function IsTooth_28ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_28Column)
        End Function
        
        Public Function IsTooth_28_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_28_codeColumn)
        End Function
        
        Public Function IsTooth_48ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_48Column)
        End Function
        
        Public Function IsTooth_48_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_48_codeColumn)
        End Function
        
        Public Function IsTooth_47ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_47Column)
        End Function
        
        Public Function IsTooth_47_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_47_codeColumn)
        End Function
        
        Public Function IsTooth_46ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_46Column)
        End Function
        
        Public Function IsTooth_46_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_46_codeColumn)
        End Function
        
        Public Function IsTooth_45ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_45Column)
        End Function
        
        Public Function IsTooth_45_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_45_codeColumn)
        End Function
        
        Public Function IsTooth_44ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_44Column)
        End Function
        
        Public Function IsTooth_44_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_44_codeColumn)
        End Function
        
        Public Function IsTooth_43ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_43Column)
        End Function
        
        Public Function IsTooth_43_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_43_codeColumn)
        End Function
        
        Public Function IsTooth_42ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_42Column)
        End Function
        
        Public Function IsTooth_42_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_42_codeColumn)
        End Function
        
        Public Function IsTooth_41ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_41Column)
        End Function
        
        Public Function IsTooth_41_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_41_codeColumn)
        End Function
        
        Public Function IsTooth_31ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_31Column)
        End Function
        
        Public Function IsTooth_31_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_31_codeColumn)
        End Function
        
        Public Function IsTooth_32ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_32Column)
        End Function
        
        Public Function IsTooth_32_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_32_codeColumn)
        End Function
        
        Public Function IsTooth_33ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_33Column)
        End Function
        
        Public Function IsTooth_33_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_33_codeColumn)
        End Function
        
        Public Function IsTooth_34ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_34Column)
        End Function
        
        Public Function IsTooth_34_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_34_codeColumn)
        End Function
        
        Public Function IsTooth_35ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_35Column)
        End Function
        
        Public Function IsTooth_35_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_35_codeColumn)
        End Function
        
        Public Function IsTooth_36ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_36Column)
        End Function
        
        Public Function IsTooth_36_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_36_codeColumn)
        End Function
        
        Public Function IsTooth_37ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_37Column)
        End Function
        
        Public Function IsTooth_37_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_37_codeColumn)
        End Function
        
        Public Function IsTooth_38ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_38Column)
        End Function
        
        Public Function IsTooth_38_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_38_codeColumn)
        End Function
        
        ''' <summary>
        ''' True means there is no chart-wide tooth note. There is no per-tooth note test because
        ''' this row has no per-tooth note column.
        ''' </summary>
        Public Function IsTooth_commentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Tooth_commentColumn)
        End Function
        
        ''' <summary>
        ''' The gum site tests mirror the tooth tests: one for each value and one for each code,
        ''' across the six sites.
        ''' </summary>
        Public Function IsGum_17_16ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_17_16Column)
        End Function
        
        Public Function IsGum_17_16_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_17_16_codeColumn)
        End Function
        
        Public Function IsGum_11ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_11Column)
        End Function
        
        Public Function IsGum_11_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_11_codeColumn)
        End Function
        
        Public Function IsGum_26_27ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_26_27Column)
        End Function
        
        Public Function IsGum_26_27_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_26_27_codeColumn)
        End Function
        
        Public Function IsGum_47_46ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_47_46Column)
        End Function
        
        Public Function IsGum_47_46_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_47_46_codeColumn)
        End Function
        
        Public Function IsGum_31ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_31Column)
        End Function
        
        Public Function IsGum_31_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_31_codeColumn)
        End Function
        
        Public Function IsGum_36_37ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_36_37Column)
        End Function
        
        Public Function IsGum_36_37_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_36_37_codeColumn)
        End Function
        
        ''' <summary>
        ''' IsGum_commentColumnNull and IsTooth_commentColumnNull answer separately, so either
        ''' comment can be present without the other.
        ''' </summary>
        Public Function IsGum_commentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Gum_commentColumn)
        End Function
        
        ''' <summary>
        ''' Test this before reading Doctor_id. A True here says nothing about Doctor_name, which
        ''' has its own test.
        ''' </summary>
        Public Function IsDoctor_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Doctor_idColumn)
        End Function
        
        Public Function IsDoctor_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Doctor_nameColumn)
        End Function
        
        Public Function IsHygienist_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Hygienist_idColumn)
        End Function
        
        Public Function IsHygienist_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Hygienist_nameColumn)
        End Function
        
        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Patient_name_kanaColumn)
        End Function
        
        ''' <summary>
        ''' For example, True here means the marriage status is unknown. False here with
        ''' Marriage_flag False means a known no, and False here with Marriage_flag True means a
        ''' known yes.
        ''' </summary>
        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Marriage_flagColumn)
        End Function
        
        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Birth_nameColumn)
        End Function
        
        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Receipt_nameColumn)
        End Function
        
        ''' <summary>
        ''' A False result means the column holds some value, not that the value is a defined Sex
        ''' member. The getter can still return a number that has no name.
        ''' </summary>
        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Sex_kbnColumn)
        End Function
        
        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Birth_dateColumn)
        End Function
        
        ''' <summary>
        ''' IsAgeColumnNull and IsBirth_dateColumnNull are separate checks. Code that wants an age
        ''' must decide what to do when only one of them returns False.
        ''' </summary>
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.AgeColumn)
        End Function
        
        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Home_phoneColumn)
        End Function
        
        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Contactable_home_phone_flagColumn)
        End Function
        
        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Mobile_phoneColumn)
        End Function
        
        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Contactable_mobile_phone_flagColumn)
        End Function
        
        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.FaxColumn)
        End Function
        
        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Contactable_fax_flagColumn)
        End Function
        
        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Call_by_kbnColumn)
        End Function
        
        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Call_by_memoColumn)
        End Function
        
        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Mail_personalColumn)
        End Function
        
        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Mail_personal_allowed_flagColumn)
        End Function
        
        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Mail_mobileColumn)
        End Function
        
        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Mail_mobile_allowed_flagColumn)
        End Function
        
        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Zip_code_homeColumn)
        End Function
        
        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Address_home1Column)
        End Function
        
        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Address_home2Column)
        End Function
        
        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Dm_home_flagColumn)
        End Function
        
        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Other_nameColumn)
        End Function
        
        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Zip_code_otherColumn)
        End Function
        
        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Address_other1Column)
        End Function
        
        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Address_other2Column)
        End Function
        
        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Dm_other_flagColumn)
        End Function
        
        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.First_visit_dateColumn)
        End Function
        
        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.PrecautionsColumn)
        End Function
        
        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Occupation_nameColumn)
        End Function
        
        ''' <summary>
        ''' For example, True means not recorded. When it returns False, Death_flag then gives True
        ''' or False without throwing for DBNull.
        ''' </summary>
        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Death_flagColumn)
        End Function
        
        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Death_dateColumn)
        End Function
        
        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Point_member_flagColumn)
        End Function
        
        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Introduce_nameColumn)
        End Function
        
        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Special_name1Column)
        End Function
        
        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Special_name2Column)
        End Function
        
        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Special_name3Column)
        End Function
        
        ''' <summary>
        ''' A False result rules out the DBNull failure in Height. The read can still fail if the
        ''' stored value does not convert to Decimal.
        ''' </summary>
        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.HeightColumn)
        End Function
        
        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.WeightColumn)
        End Function
        
        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Blood_rhway_kbnColumn)
        End Function
        
        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Blood_abway_kbnColumn)
        End Function
        
        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Smoking_flagColumn)
        End Function
        
        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Smoking_detailColumn)
        End Function
        
        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Drinking_flagColumn)
        End Function
        
        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Drinking_detailColumn)
        End Function
        
        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Infection_name1Column)
        End Function
        
        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Infection_name2Column)
        End Function
        
        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Infection_name3Column)
        End Function
        
        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Allergy_name1Column)
        End Function
        
        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Allergy_name2Column)
        End Function
        
        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Allergy_name3Column)
        End Function
        
        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Infection_remarksColumn)
        End Function
        
        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Medical_historyColumn)
        End Function
        
        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Other_clinic_time_1Column)
        End Function
        
        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Other_clinic_content_1Column)
        End Function
        
        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Other_clinic_time_2Column)
        End Function
        
        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Other_clinic_content_2Column)
        End Function
        
        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Staff_job_name1Column)
        End Function
        
        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Staff_name1Column)
        End Function
        
        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Staff_job_name2Column)
        End Function
        
        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Staff_name2Column)
        End Function
        
        ''' <summary>
        ''' Test this before reading Reception_date. Comparing the result with Date.MinValue cannot
        ''' detect null, because the getter throws before any comparison runs.
        ''' </summary>
        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Reception_dateColumn)
        End Function
        
        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Patient_pconnect_idColumn)
        End Function
        
        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Patient_pconnect_create_dateColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Update_user_idColumn)
        End Function
        
        ''' <summary>
        ''' For example, after SetData_stateColumnNull this returns True. Once Data_state is written
        ''' again with any DataState value, it returns False.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Dental_formula_search_viewTable.Data_stateColumn)
        End Function
        
        ''' <summary>
        ''' Like every Set...ColumnNull writer, this goes through the same row indexer as the
        ''' property setters. It therefore raises the same column-change events and moves an
        ''' Unchanged row to Modified.
        ''' </summary>
        Public Sub SetDental_formula_idColumnNull()
            ' Writing DBNull is the only way to empty an Integer, Date, Boolean or Decimal column.
            ' Assigning Nothing to one of those typed properties does not store null, because VB
            ' converts Nothing to the type's default first. Tooth_18 = Nothing stores 0, a Boolean
            ' flag stores False, and a Date stores Date.MinValue. If the column's AllowDBNull is
            ' False, this assignment throws NoNullAllowedException.
            Me(Me.m_Dental_formula_search_viewTable.Dental_formula_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_noColumnNull()
            ' This is how a string column is made null. An empty string is a value, not null, so
            ' IsMedical_noColumnNull returns False after Medical_no = "".
            Me(Me.m_Dental_formula_search_viewTable.Medical_noColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_nameColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After this call, IsExamination_dateColumnNull returns True, and the Examination_date
        ''' getter throws until a date is written again.
        ''' </summary>
        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Examination_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_18ColumnNull()
            ' Clearing Tooth_18 leaves Tooth_18_code untouched.
            Me(Me.m_Dental_formula_search_viewTable.Tooth_18Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_18_codeColumnNull()
            ' Clearing the code column leaves Tooth_18 untouched. To empty a whole tooth entry,
            ' null both columns.
            Me(Me.m_Dental_formula_search_viewTable.Tooth_18_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_17ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_17Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_17_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_17_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_16ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_16Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_16_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_16_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_15ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_15Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_15_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_15_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_14ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_14Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_14_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_14_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_13ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_13Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_13_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_13_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_12ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_12Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_12_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_12_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_11ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_11Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_11_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_11_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_21ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_21Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_21_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_21_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_22ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_22Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_22_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_22_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_23ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_23Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_23_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_23_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_24ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_24Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_24_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_24_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_25ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_25Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_25_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_25_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_26ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_26Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_26_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_26_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_27ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_27Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_27_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_27_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_28ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_28Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_28_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_28_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_48ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_48Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_48_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_48_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_47ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_47Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_47_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_47_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_46ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_46Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_46_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_46_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_45ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_45Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_45_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_45_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_44ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_44Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_44_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_44_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_43ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_43Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_43_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_43_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_42ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_42Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_42_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_42_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_41ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_41Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_41_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_41_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_31ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_31Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_31_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_31_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_32ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_32Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_32_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_32_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_33ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_33Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_33_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_33_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_34ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_34Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_34_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_34_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_35ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_35Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_35_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_35_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_36ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_36Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_36_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_36_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_37ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_37Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_37_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_37_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_38ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_38Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTooth_38_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_38_codeColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' This clears the single chart-wide comment. No per-tooth note is affected because the row
        ''' has none.
        ''' </summary>
        Public Sub SetTooth_commentColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Tooth_commentColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Gum_17_16 leaves Tooth_17 and Tooth_16 untouched.
        ''' </summary>
        Public Sub SetGum_17_16ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_17_16Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_17_16_codeColumnNull()
            ' Clearing this gum code does not clear Gum_17_16, and clearing Gum_17_16 does not
            ' clear this code.
            Me(Me.m_Dental_formula_search_viewTable.Gum_17_16_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_11ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_11Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_11_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_11_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_26_27ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_26_27Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_26_27_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_26_27_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_47_46ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_47_46Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_47_46_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_47_46_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_31ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_31Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_31_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_31_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_36_37ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_36_37Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_36_37_codeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_36_37_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGum_commentColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Gum_commentColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Doctor_id leaves Doctor_name as it was. Clear both to remove the doctor from
        ''' the row entirely.
        ''' </summary>
        Public Sub SetDoctor_idColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Doctor_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDoctor_nameColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Doctor_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHygienist_idColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Hygienist_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHygienist_nameColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Hygienist_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_name_kanaColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Patient_name_kanaColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After this call, Marriage_flag throws on read. Writing False instead would record a
        ''' known no rather than an unknown.
        ''' </summary>
        Public Sub SetMarriage_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Marriage_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBirth_nameColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Birth_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetReceipt_nameColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Receipt_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSex_kbnColumnNull()
            ' After this call the Sex_kbn getter throws until a value is written again.
            Me(Me.m_Dental_formula_search_viewTable.Sex_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBirth_dateColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Birth_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAgeColumnNull()
            ' Clearing Age does not clear Birth_date, and clearing Birth_date does not clear Age.
            Me(Me.m_Dental_formula_search_viewTable.AgeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHome_phoneColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Home_phoneColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Contactable_home_phone_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMobile_phoneColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Mobile_phoneColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Contactable_mobile_phone_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetFaxColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.FaxColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_fax_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Contactable_fax_flagColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After this call, the Call_by_kbn getter throws, and Call_by_memo is left as it was.
        ''' </summary>
        Public Sub SetCall_by_kbnColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Call_by_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCall_by_memoColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Call_by_memoColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_personalColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Mail_personalColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_mobileColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Mail_mobileColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetZip_code_homeColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Zip_code_homeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_home1ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Address_home1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_home2ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Address_home2Column) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing the flag leaves the home address columns filled.
        ''' </summary>
        Public Sub SetDm_home_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Dm_home_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_nameColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Other_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetZip_code_otherColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Zip_code_otherColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_other1ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Address_other1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_other2ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Address_other2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDm_other_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Dm_other_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetFirst_visit_dateColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.First_visit_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPrecautionsColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.PrecautionsColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOccupation_nameColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Occupation_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDeath_flagColumnNull()
            ' Clearing the flag does not clear Death_date.
            Me(Me.m_Dental_formula_search_viewTable.Death_flagColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Death_date leaves Death_flag as it was, so a True flag with no date is a
        ''' reachable state.
        ''' </summary>
        Public Sub SetDeath_dateColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Death_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_member_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Point_member_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetIntroduce_nameColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Introduce_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_name1ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Special_name1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_name2ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Special_name2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_name3ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Special_name3Column) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Height leaves Weight as it was.
        ''' </summary>
        Public Sub SetHeightColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.HeightColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetWeightColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.WeightColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Blood_rhway_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBlood_abway_kbnColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Blood_abway_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSmoking_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Smoking_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSmoking_detailColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Smoking_detailColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDrinking_flagColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Drinking_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDrinking_detailColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Drinking_detailColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_name1ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Infection_name1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_name2ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Infection_name2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_name3ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Infection_name3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_name1ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Allergy_name1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_name2ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Allergy_name2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_name3ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Allergy_name3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_remarksColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Infection_remarksColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_historyColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Medical_historyColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Other_clinic_time_1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Other_clinic_content_1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Other_clinic_time_2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Other_clinic_content_2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_job_name1ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Staff_job_name1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_name1ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Staff_name1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_job_name2ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Staff_job_name2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_name2ColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Staff_name2Column) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After this call, IsReception_dateColumnNull returns True. Examination_date and
        ''' First_visit_date are left as they were.
        ''' </summary>
        Public Sub SetReception_dateColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Reception_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_pconnect_idColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Patient_pconnect_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Patient_pconnect_create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Create_date leaves Create_user_id as it was.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Update_date leaves Update_user_id as it was, so the two audit columns have to
        ''' be cleared separately.
        ''' </summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Dental_formula_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            ' After this call the Data_state getter throws until a value is written again.
            Me(Me.m_Dental_formula_search_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
