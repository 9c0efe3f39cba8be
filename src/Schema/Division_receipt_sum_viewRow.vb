Option Strict Off
Option Explicit On

Namespace Schema
    ''' <summary>
    ''' One typed row of the receipt summary view. Each column has three members: a typed property,
    ''' an IsXColumnNull check and a SetXColumnNull clear. None of them compute or cross-check
    ''' values. Whatever is loaded or assigned is what is read back. The debugger steps over all
    ''' members of this class.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class Division_receipt_sum_viewRow
        Inherits DataRow

        ''' <summary>
        ''' Set once in the constructor and never reassigned. Every accessor below reaches its
        ''' column through this reference instead of re-casting Me.Table on each call.
        ''' </summary>
        Private m_Division_receipt_sum_viewTable As Division_receipt_sum_viewTable

        ''' <summary>
        ''' Friend, and it needs a DataRowBuilder, which only a DataTable supplies. Rows of this
        ''' type therefore come from the table, not from outside code.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' MyBase.New has to be the first statement in the constructor. It attaches the row to
            ' the table held by the builder, and only after that does Me.Table return the table
            ' that the next statement casts and keeps for every accessor.
            MyBase.New(rb)
            ' Throws InvalidCastException if the row is built for a table of any other type. Every
            ' accessor depends on this table's column fields, so they must already be set when the
            ' first row is created. A column field that is still Nothing would make the indexer
            ' throw.
            Me.m_Division_receipt_sum_viewTable = CType(Me.Table, Division_receipt_sum_viewTable)
        End Sub

        ''' <summary>
        ''' The row's own id column, read and written as Integer. This class checks neither
        ''' uniqueness nor range, so a value of 0 or below is stored and read back like any other
        ''' number.
        ''' </summary>
        Public Property Division_receipt_sum_id() As Integer
            Get
                ' Throws InvalidCastException when the column holds DBNull, not 0. Call
                ' IsDivision_receipt_sum_idColumnNull first on any row where the id may be empty,
                ' such as a newly added row. Every typed getter below behaves the same way.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Division_receipt_sum_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Goes through the DataRow indexer. That raises the table's ColumnChanging and
                ' ColumnChanged events, turns an Unchanged row into Modified, and throws if the
                ' column is read-only or cannot hold the value. Every setter below does the same.
                Me(Me.m_Division_receipt_sum_viewTable.Division_receipt_sum_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The patient identifier is stored as a bare Integer. Nothing here looks it up or checks
        ''' that the patient exists, so the row can hold any number, including 0, and reads it back
        ''' unchanged.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' The Integer is boxed and passed to the indexer. If the column's data type is not
                ' Integer, the column converts the value or throws, so the caller sees any
                ' mismatch when it assigns, not when it later reads.
                Me(Me.m_Division_receipt_sum_viewTable.Patient_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Returned exactly as stored, with no trimming or padding. Because the value stays a
        ''' string, leading zeros in text such as "000123" are kept, where parsing it into an
        ''' Integer would drop them.
        ''' </summary>
        Public Property Medical_no() As String
            Get
                ' CType of DBNull to String throws rather than returning Nothing or an empty
                ' string. An empty medical number must be tested with IsMedical_noColumnNull, not
                ' by comparing with "".
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Medical_noColumn), String)
            End Get
            Set(ByVal Value As String)
                ' Writes the string unchanged. After Medical_no = "", the getter returns ""
                ' without error, because an empty string is a stored value rather than DBNull.
                Me(Me.m_Division_receipt_sum_viewTable.Medical_noColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' First and last name live in separate columns, and the row has no combined name property.
        ''' Joining them, and deciding what to show when one is missing, is left to the callers.
        ''' </summary>
        Public Property First_name() As String
            Get
                ' Same rule as the other strings: a null name throws on read. Callers building a
                ' display name from First_name and Last_name need to check each column separately.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.First_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                ' Assigning a first name leaves Last_name untouched, so a row can end up with one
                ' name set and the other still null.
                Me(Me.m_Division_receipt_sum_viewTable.First_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Same shape as First_name: its own getter, null check and clear. Its value has no link to
        ''' the first name column.
        ''' </summary>
        Public Property Last_name() As String
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Last_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Division_receipt_sum_viewTable.Last_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The Date comes back with its time part as stored. Two readings from the same day at
        ''' 10:30 and 14:00 compare as different values, so grouping rows by day requires the caller
        ''' to take the date portion, for example with .Date, before comparing.
        ''' </summary>
        Public Property Examination_date() As Date
            Get
                ' A null date throws instead of coming back as Date.MinValue. Date.MinValue is
                ' never used here as a marker for "no date", so do not treat it as one.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Examination_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                ' Stores whatever time part Value carries. Assigning Date.Now keeps the clock
                ' time, while Date.Today stores midnight, so the two assignments on the same day
                ' leave different values.
                Me(Me.m_Division_receipt_sum_viewTable.Examination_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' An Integer user identifier kept beside Treatment_user_name. Changing one does not
        ''' refresh the other, so after a new id is set the name column still holds the previous
        ''' text until it is assigned as well.
        ''' </summary>
        Public Property Treatment_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Treatment_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Treatment_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Text paired with Treatment_user_id but stored on its own. A row can carry an id with a
        ''' null name, or the reverse, so each column needs its own null check before it is read.
        ''' </summary>
        Public Property Treatment_user_name() As String
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Treatment_user_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Division_receipt_sum_viewTable.Treatment_user_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored as given. Nothing here increments it or compares it with the same column in other
        ''' rows, so gaps or repeats among rows pass unnoticed at this level.
        ''' </summary>
        Public Property Medical_seq() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Medical_seqColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Medical_seqColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The visit and service fields come in groups of count and score, and some also have a
        ''' unit. The row stores each field on its own. Nothing here keeps a score in line with its
        ''' count or unit, so whoever fills the row owns that consistency.
        ''' </summary>
        Public Property Firstvisit_count() As Integer
            Get
                ' A count of 0 and a null count are different states. 0 reads back normally, while
                ' a null count throws. Totals built over many rows therefore need
                ' IsFirstvisit_countColumnNull on each row, or a null in one row stops the whole
                ' sum.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Firstvisit_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Setting the count leaves Firstvisit_score as it was. For example, changing the
                ' count from 1 to 2 keeps whatever score was loaded, so set both in the same step
                ' when they are meant to agree.
                Me(Me.m_Division_receipt_sum_viewTable.Firstvisit_countColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Integer score read straight from the column. No sign check happens here, so a negative
        ''' number that was stored comes back negative.
        ''' </summary>
        Public Property Firstvisit_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Firstvisit_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Firstvisit_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Secondvisit has unit, count and score, unlike Firstvisit, which has count and score
        ''' only. Copying code between the two groups must not assume the same set of columns.
        ''' </summary>
        Public Property Secondvisit_unit() As Integer
            Get
                ' The unit is read on its own. The three second-visit columns share no logic, so
                ' reading the unit succeeds even when Secondvisit_count or Secondvisit_score is
                ' null.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Secondvisit_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Writing a unit does not recompute the score. With unit 5 and count 2 stored,
                ' Secondvisit_score still returns whatever was last assigned or loaded, not a
                ' value derived from the other two.
                Me(Me.m_Division_receipt_sum_viewTable.Secondvisit_unitColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Count of the second-visit group. It is read and cleared apart from the unit and score
        ''' beside it.
        ''' </summary>
        Public Property Secondvisit_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Secondvisit_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Secondvisit_countColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Score of the second-visit group. Like every component score here, it is an Integer
        ''' column that Total_score does not follow when it changes.
        ''' </summary>
        Public Property Secondvisit_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Secondvisit_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Secondvisit_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Out management uses the unit, count and score trio. Overtime, holiday and midnight below
        ''' repeat the same three-column shape, so code written against one of these trios carries
        ''' over to the other three.
        ''' </summary>
        Public Property Out_management_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Out_management_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Out_management_unitColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Count of the out-management trio. A null here does not make the unit or the score null.
        ''' </summary>
        Public Property Out_management_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Out_management_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Out_management_countColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The stored score is not checked against Out_management_unit or Out_management_count, so
        ''' any combination of the three can sit in one row.
        ''' </summary>
        Public Property Out_management_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Out_management_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Out_management_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Unit column of the overtime trio. It follows the same rules as the out-management trio
        ''' above.
        ''' </summary>
        Public Property Overtime_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Overtime_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Overtime_unitColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Count of the overtime trio. Reading it does not touch the other two columns.
        ''' </summary>
        Public Property Overtime_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Overtime_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Overtime_countColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Overtime score, independent of its unit and count.
        ''' </summary>
        Public Property Overtime_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Overtime_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Overtime_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Unit column of the holiday trio.
        ''' </summary>
        Public Property Holiday_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Holiday_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Holiday_unitColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Holiday count. A stored 0 reads back as 0 and is not treated as null.
        ''' </summary>
        Public Property Holiday_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Holiday_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Holiday_countColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Summing this score over rows holding 100, null and 50 throws on the second row unless
        ''' IsHoliday_scoreColumnNull is checked first. Skipping the null row gives 150.
        ''' </summary>
        Public Property Holiday_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Holiday_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Holiday_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Unit column of the midnight trio. These three columns are separate from
        ''' Midnight_and_emergency_count and Midnight_and_emergency_score further down.
        ''' </summary>
        Public Property Midnight_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Midnight_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Midnight_unitColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Midnight count, stored apart from its unit and score.
        ''' </summary>
        Public Property Midnight_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Midnight_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Midnight_countColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Midnight score. Clearing it with SetMidnight_scoreColumnNull leaves the unit and count
        ''' in place.
        ''' </summary>
        Public Property Midnight_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Midnight_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Midnight_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' A score with no count or unit column beside it. There is no quantity here to check it
        ''' against.
        ''' </summary>
        Public Property Medical_management_score() As Integer
            Get
                ' Reads the single management score. With no count beside it, only a null in this
                ' one column shows that the value is missing.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Medical_management_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Stores the score as given, with no range check.
                Me(Me.m_Division_receipt_sum_viewTable.Medical_management_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' House calls use a count and score pair with no unit. Nocturnal, midnight-and-emergency
        ''' and home medical below follow the same two-column shape.
        ''' </summary>
        Public Property House_call_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.House_call_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.House_call_countColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' House call score, stored independently of House_call_count.
        ''' </summary>
        Public Property House_call_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.House_call_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.House_call_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Nocturnal count. It pairs with Nocturnal_score, and neither column is derived from the
        ''' other.
        ''' </summary>
        Public Property Nocturnal_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Nocturnal_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Nocturnal_countColumn) = Value
            End Set
        End Property

        Public Property Nocturnal_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Nocturnal_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Nocturnal_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Shares a word with the midnight trio above but is a separate column. Setting this count
        ''' does not change Midnight_count, and setting Midnight_count does not change this one.
        ''' </summary>
        Public Property Midnight_and_emergency_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Midnight_and_emergency_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Midnight_and_emergency_countColumn) = Value
            End Set
        End Property

        Public Property Midnight_and_emergency_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Midnight_and_emergency_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Midnight_and_emergency_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Home medical count. It pairs with Home_medical_score in the same two-column shape as
        ''' house calls.
        ''' </summary>
        Public Property Home_medical_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Home_medical_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Home_medical_countColumn) = Value
            End Set
        End Property

        Public Property Home_medical_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Home_medical_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Home_medical_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' A score-only column in the home group, with no count or unit beside it.
        ''' </summary>
        Public Property Home_other_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Home_other_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Home_other_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Another score-only home column, separate from Home_medical_score and Home_other_score.
        ''' None of the three includes the others.
        ''' </summary>
        Public Property Home_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Home_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Home_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The internal medicine group has unit and score but no count, while the dispensing group
        ''' next to it has all three. Loops that walk these groups by name must allow for the
        ''' missing count.
        ''' </summary>
        Public Property Internal_medicine_unit() As Integer
            Get
                ' Unit of the internal medicine group. It is read without regard to the score
                ' column, which may be null while this one is set.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Internal_medicine_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Internal_medicine_unitColumn) = Value
            End Set
        End Property

        Public Property Internal_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Internal_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Internal_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Internal dispensing carries unit, count and score, the same three-column shape as
        ''' External_dispensing and Prescription further down.
        ''' </summary>
        Public Property Internal_dispensing_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_unitColumn) = Value
            End Set
        End Property

        Public Property Internal_dispensing_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_countColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Internal dispensing score, not recomputed from its unit or count.
        ''' </summary>
        Public Property Internal_dispensing_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Potion has unit and score only. IsPotion_unitColumnNull and IsPotion_scoreColumnNull are
        ''' separate checks, so one can be null while the other is set.
        ''' </summary>
        Public Property Potion_unit() As Integer
            Get
                ' Potion unit. It may be set while Potion_score is null, and reading it does not
                ' consult the score.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Potion_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Potion_unitColumn) = Value
            End Set
        End Property

        Public Property Potion_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Potion_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Potion_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' External medicine has unit and score without a count, the same shape as
        ''' Internal_medicine and Potion.
        ''' </summary>
        Public Property External_medicine_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.External_medicine_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.External_medicine_unitColumn) = Value
            End Set
        End Property

        Public Property External_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.External_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.External_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Unit column of the external dispensing trio.
        ''' </summary>
        Public Property External_dispensing_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.External_dispensing_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.External_dispensing_unitColumn) = Value
            End Set
        End Property

        Public Property External_dispensing_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.External_dispensing_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.External_dispensing_countColumn) = Value
            End Set
        End Property

        Public Property External_dispensing_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.External_dispensing_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.External_dispensing_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Unit column of the prescription trio of unit, count and score.
        ''' </summary>
        Public Property Prescription_unit() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Prescription_unitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Prescription_unitColumn) = Value
            End Set
        End Property

        Public Property Prescription_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Prescription_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Prescription_countColumn) = Value
            End Set
        End Property

        Public Property Prescription_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Prescription_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Prescription_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Toxin has only a count and score pair.
        ''' </summary>
        Public Property Toxin_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Toxin_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Toxin_countColumn) = Value
            End Set
        End Property

        Public Property Toxin_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Toxin_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Toxin_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' A single score with no count, like Medical_management_score. It is read and cleared on
        ''' its own.
        ''' </summary>
        Public Property Basic_dispensing_score() As Integer
            Get
                ' Reads the lone dispensing score. It is separate from the internal and external
                ' dispensing groups above and is not derived from them.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Basic_dispensing_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Basic_dispensing_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Count and score pair. Iv and Injection_other, which follow, share this two-column shape.
        ''' </summary>
        Public Property Sc_im_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Sc_im_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Sc_im_countColumn) = Value
            End Set
        End Property

        Public Property Sc_im_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Sc_im_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Sc_im_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Iv count, stored apart from Iv_score.
        ''' </summary>
        Public Property Iv_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Iv_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Iv_countColumn) = Value
            End Set
        End Property

        Public Property Iv_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Iv_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Iv_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Injection_other count, stored apart from its score.
        ''' </summary>
        Public Property Injection_other_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Injection_other_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Injection_other_countColumn) = Value
            End Set
        End Property

        Public Property Injection_other_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Injection_other_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Injection_other_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Treatment opens a run of groups with count, score and medicine score. Treatment,
        ''' operation, anesthesia, inspection, pathology and image examination all use those same
        ''' three columns.
        ''' </summary>
        Public Property Treatment_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Treatment_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Treatment_countColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Treatment score. The row stores it separately from Treatment_medicine_score and never
        ''' adds the two together.
        ''' </summary>
        Public Property Treatment_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Treatment_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Treatment_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each treatment-type category carries a separate medicine score next to its own score.
        ''' The two are independent columns, and neither includes the other in this row.
        ''' </summary>
        Public Property Treatment_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Treatment_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Treatment_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Operation group: count, score and medicine score.
        ''' </summary>
        Public Property Operation_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Operation_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Operation_countColumn) = Value
            End Set
        End Property

        Public Property Operation_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Operation_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Operation_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Operation medicine score, separate from Operation_score.
        ''' </summary>
        Public Property Operation_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Operation_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Operation_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Anesthesia group, with the same count, score and medicine score shape.
        ''' </summary>
        Public Property Anesthesia_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Anesthesia_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Anesthesia_countColumn) = Value
            End Set
        End Property

        Public Property Anesthesia_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Anesthesia_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Anesthesia_scoreColumn) = Value
            End Set
        End Property

        Public Property Anesthesia_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Anesthesia_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Anesthesia_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Inspection group, with the same three-column shape.
        ''' </summary>
        Public Property Inspection_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Inspection_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Inspection_countColumn) = Value
            End Set
        End Property

        Public Property Inspection_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Inspection_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Inspection_scoreColumn) = Value
            End Set
        End Property

        Public Property Inspection_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Inspection_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Inspection_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Pathology group, with the same three-column shape.
        ''' </summary>
        Public Property Pathology_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Pathology_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Pathology_countColumn) = Value
            End Set
        End Property

        Public Property Pathology_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Pathology_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Pathology_scoreColumn) = Value
            End Set
        End Property

        Public Property Pathology_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Pathology_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Pathology_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Image examination group, the last group in this run to carry a count.
        ''' </summary>
        Public Property Image_examination_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Image_examination_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Image_examination_countColumn) = Value
            End Set
        End Property

        Public Property Image_examination_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Image_examination_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Image_examination_scoreColumn) = Value
            End Set
        End Property

        Public Property Image_examination_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Image_examination_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Image_examination_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' From rehabilitation on, the categories carry only score and medicine score. Treat
        ''' count-based code for the earlier groups as not applying here.
        ''' </summary>
        Public Property Rehabilitation_score() As Integer
            Get
                ' A score with no count beside it. Only a null marks this value as missing.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Rehabilitation_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Rehabilitation_scoreColumn) = Value
            End Set
        End Property

        Public Property Rehabilitation_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Rehabilitation_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Rehabilitation_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Mental group: a score and a medicine score, with no count.
        ''' </summary>
        Public Property Mental_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Mental_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Mental_scoreColumn) = Value
            End Set
        End Property

        Public Property Mental_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Mental_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Mental_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Radiation group: a score and a medicine score, with no count.
        ''' </summary>
        Public Property Radiation_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Radiation_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Radiation_scoreColumn) = Value
            End Set
        End Property

        Public Property Radiation_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Radiation_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Radiation_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the score and medicine-score pairs around it, the prescription note group has a
        ''' count and a score and no medicine score.
        ''' </summary>
        Public Property Prescription_note_count() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Prescription_note_countColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Prescription_note_countColumn) = Value
            End Set
        End Property

        Public Property Prescription_note_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Prescription_note_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Prescription_note_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The catch-all category. Like the others, it is an independent column and is not derived
        ''' from the columns above it.
        ''' </summary>
        Public Property Other_score() As Integer
            Get
                ' Reads the catch-all score. Nothing here fills it from the other columns.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Other_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Other_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Medicine score for the catch-all group, stored apart from Other_score.
        ''' </summary>
        Public Property Other_medicine_score() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Other_medicine_scoreColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Other_medicine_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Decimal, while every component score is Integer. This row never sums them. If a caller
        ''' adds the Integer scores in Integer arithmetic, the sum can overflow before it is widened
        ''' here. For example, 1,500,000,000 + 1,500,000,000 overflows Integer, whose limit is
        ''' 2,147,483,647, but fits in Decimal. Widen the first operand before adding.
        ''' </summary>
        Public Property Total_score() As Decimal
            Get
                ' Throws InvalidCastException on DBNull like the Integer getters. A null total is
                ' not read as 0.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Total_scoreColumn), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Stores the Decimal as given. Editing a component score afterwards leaves this
                ' total unchanged, and setting the total changes no component, so the two can
                ' differ after either one is edited.
                Me(Me.m_Division_receipt_sum_viewTable.Total_scoreColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The column stores the enum's numeric value.
        ''' </summary>
        Public Property Fault_kbn() As FENDAZA.Common.EnumsReceipt.FaultKbn
            Get
                ' Casting a number to an enum never checks it against the defined members. A
                ' stored code with no matching FaultKbn member comes back as that raw value
                ' without an error. A Select Case on the result needs a Case Else.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Fault_kbnColumn), FENDAZA.Common.EnumsReceipt.FaultKbn)
            End Get
            Set(ByVal Value As FENDAZA.Common.EnumsReceipt.FaultKbn)
                ' Any value of the enum type is accepted, including a number cast to FaultKbn that
                ' has no named member. No range check happens before the write.
                Me(Me.m_Division_receipt_sum_viewTable.Fault_kbnColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Kept as String rather than Date, so the row never validates it. Two rows may hold the
        ''' same month in different text forms and still compare as unequal.
        ''' </summary>
        Public Property Fault_examination_month() As String
            Get
                ' Held as free text. This row enforces no month format, so any parsing of it
                ' belongs to the caller and must handle text that does not parse.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Fault_examination_monthColumn), String)
            End Get
            Set(ByVal Value As String)
                ' Writes the text unchanged. An empty string is stored as a value, not as null.
                Me(Me.m_Division_receipt_sum_viewTable.Fault_examination_monthColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Free text. Nothing here trims or limits it beyond what the column itself enforces.
        ''' </summary>
        Public Property Remarks() As String
            Get
                ' A null remark throws on read like every other string here. Nothing converts it
                ' to an empty string.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.RemarksColumn), String)
            End Get
            Set(ByVal Value As String)
                ' Stores the remark exactly as given, including surrounding spaces.
                Me(Me.m_Division_receipt_sum_viewTable.RemarksColumn) = Value
            End Set
        End Property

        Public Property Doctor_id() As Integer
            Get
                ' Separate from Treatment_user_id. The two identifier columns are stored and
                ' cleared independently, and nothing here requires them to match.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Doctor_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Writing Doctor_id does not update Treatment_user_id or Treatment_user_name.
                Me(Me.m_Division_receipt_sum_viewTable.Doctor_idColumn) = Value
            End Set
        End Property

        Public Property Insurance_kind() As FENDAZA.Common.EnumsReceipt.InsuranceKind
            Get
                ' The same unchecked enum conversion as Fault_kbn applies. An undefined insurance
                ' code comes back as its raw number cast to InsuranceKind.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Insurance_kindColumn), FENDAZA.Common.EnumsReceipt.InsuranceKind)
            End Get
            Set(ByVal Value As FENDAZA.Common.EnumsReceipt.InsuranceKind)
                ' The enum value is written to the column. Nothing here checks that it names a
                ' defined InsuranceKind member.
                Me(Me.m_Division_receipt_sum_viewTable.Insurance_kindColumn) = Value
            End Set
        End Property

        Public Property Primary_patient_insurance_id() As Integer
            Get
                ' Only an identifier. Nothing in this row links it to Insurance_kind or checks
                ' that the two agree.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Primary_patient_insurance_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Stored without any lookup of a matching insurance record.
                Me(Me.m_Division_receipt_sum_viewTable.Primary_patient_insurance_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' An Integer identifier stored and read as given. This row does not tie it to any other
        ''' column.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                ' The audit fields are plain columns. Nothing in this row stamps Create_date,
                ' Create_user_id, Update_date or Update_user_id when other fields change. The code
                ' that saves the row must set them.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                ' Stores the creation date as passed. A later call overwrites it, because nothing
                ' here blocks changes once it is set.
                Me(Me.m_Division_receipt_sum_viewTable.Create_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Identifier of the creating user. Like Create_date, it is only a column and is not filled
        ''' in automatically.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                ' Like Create_date, it throws on DBNull. A row that was never updated may hold
                ' null here, so check IsUpdate_dateColumnNull before reading.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                ' Writes the update date as passed. Update_user_id is left as it was.
                Me(Me.m_Division_receipt_sum_viewTable.Update_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Identifier of the updating user, set and cleared apart from Update_date.
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Division_receipt_sum_viewTable.Update_user_idColumn) = Value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' The same unchecked enum conversion applies. This value lives in a column of the
                ' row and is separate from the DataRow's own RowState, which the setters change.
                Return CType(Me(Me.m_Division_receipt_sum_viewTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                ' Assigning it counts as a column change like any other. It raises the change
                ' events and marks an Unchanged row as Modified.
                Me(Me.m_Division_receipt_sum_viewTable.Data_stateColumn) = Value
            End Set
        End Property

        Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
            ' Reads the row's current version. On a row that was deleted and not yet accepted, or
            ' one removed from its table, this throws instead of returning True. Every
            ' Is...ColumnNull below shares that rule.
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Division_receipt_sum_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            ' Checks the stored value only. A patient id of 0 is not null and returns False.
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Patient_idColumn)
        End Function

        Public Function IsMedical_noColumnNull() As Boolean
            ' True only for DBNull. An empty string stored in the column returns False.
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Medical_noColumn)
        End Function

        ''' <summary>
        ''' Call this before reading First_name. A False result only means a value is stored, and
        ''' that value may still be "".
        ''' </summary>
        Public Function IsFirst_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.First_nameColumn)
        End Function

        ''' <summary>
        ''' The same check for Last_name. Its result is independent of IsFirst_nameColumnNull.
        ''' </summary>
        Public Function IsLast_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Last_nameColumn)
        End Function

        ''' <summary>
        ''' Test this before any date arithmetic. A null date makes the getter throw instead of
        ''' producing a value to compute with.
        ''' </summary>
        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Examination_dateColumn)
        End Function

        ''' <summary>
        ''' True only when the column holds DBNull. A stored 0 gives False.
        ''' </summary>
        Public Function IsTreatment_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Treatment_user_idColumn)
        End Function

        ''' <summary>
        ''' Checks only the name column. IsTreatment_user_idColumnNull has to be called separately
        ''' for the id.
        ''' </summary>
        Public Function IsTreatment_user_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Treatment_user_nameColumn)
        End Function

        ''' <summary>
        ''' Null check for the sequence column. A False result means some Integer is stored,
        ''' possibly 0.
        ''' </summary>
        Public Function IsMedical_seqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Medical_seqColumn)
        End Function

        ''' <summary>
        ''' The count and score of a group can be null independently, so a row can return False here
        ''' and True from IsFirstvisit_scoreColumnNull.
        ''' </summary>
        Public Function IsFirstvisit_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Firstvisit_countColumn)
        End Function

        ''' <summary>
        ''' In VB, IIf evaluates both branches, so IIf(row.IsFirstvisit_scoreColumnNull(), 0,
        ''' row.Firstvisit_score) still throws on a null score. The If operator evaluates only the
        ''' chosen branch and avoids that.
        ''' </summary>
        Public Function IsFirstvisit_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Firstvisit_scoreColumn)
        End Function

        ''' <summary>
        ''' Unit, count and score each have their own check, and none of them implies the others.
        ''' </summary>
        Public Function IsSecondvisit_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Secondvisit_unitColumn)
        End Function

        Public Function IsSecondvisit_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Secondvisit_countColumn)
        End Function

        Public Function IsSecondvisit_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Secondvisit_scoreColumn)
        End Function

        ''' <summary>
        ''' Checks only the out-management unit. The count and score need their own calls.
        ''' </summary>
        Public Function IsOut_management_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Out_management_unitColumn)
        End Function

        Public Function IsOut_management_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Out_management_countColumn)
        End Function

        Public Function IsOut_management_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Out_management_scoreColumn)
        End Function

        Public Function IsOvertime_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Overtime_unitColumn)
        End Function

        Public Function IsOvertime_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Overtime_countColumn)
        End Function

        Public Function IsOvertime_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Overtime_scoreColumn)
        End Function

        Public Function IsHoliday_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Holiday_unitColumn)
        End Function

        Public Function IsHoliday_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Holiday_countColumn)
        End Function

        Public Function IsHoliday_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Holiday_scoreColumn)
        End Function

        Public Function IsMidnight_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Midnight_unitColumn)
        End Function

        Public Function IsMidnight_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Midnight_countColumn)
        End Function

        Public Function IsMidnight_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Midnight_scoreColumn)
        End Function

        ''' <summary>
        ''' The only null check for the management score, since that score has no companion count.
        ''' </summary>
        Public Function IsMedical_management_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Medical_management_scoreColumn)
        End Function

        Public Function IsHouse_call_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.House_call_countColumn)
        End Function

        Public Function IsHouse_call_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.House_call_scoreColumn)
        End Function

        Public Function IsNocturnal_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Nocturnal_countColumn)
        End Function

        Public Function IsNocturnal_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Nocturnal_scoreColumn)
        End Function

        Public Function IsMidnight_and_emergency_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Midnight_and_emergency_countColumn)
        End Function

        Public Function IsMidnight_and_emergency_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Midnight_and_emergency_scoreColumn)
        End Function

        Public Function IsHome_medical_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Home_medical_countColumn)
        End Function

        Public Function IsHome_medical_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Home_medical_scoreColumn)
        End Function

        Public Function IsHome_other_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Home_other_scoreColumn)
        End Function

        Public Function IsHome_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Home_medicine_scoreColumn)
        End Function

        ''' <summary>
        ''' Checks the internal medicine unit alone. Internal_medicine_score can be null or set
        ''' regardless of this result.
        ''' </summary>
        Public Function IsInternal_medicine_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Internal_medicine_unitColumn)
        End Function

        Public Function IsInternal_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Internal_medicine_scoreColumn)
        End Function

        Public Function IsInternal_dispensing_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_unitColumn)
        End Function

        Public Function IsInternal_dispensing_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_countColumn)
        End Function

        Public Function IsInternal_dispensing_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_scoreColumn)
        End Function

        Public Function IsPotion_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Potion_unitColumn)
        End Function

        Public Function IsPotion_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Potion_scoreColumn)
        End Function

        Public Function IsExternal_medicine_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.External_medicine_unitColumn)
        End Function

        Public Function IsExternal_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.External_medicine_scoreColumn)
        End Function

        Public Function IsExternal_dispensing_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.External_dispensing_unitColumn)
        End Function

        Public Function IsExternal_dispensing_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.External_dispensing_countColumn)
        End Function

        Public Function IsExternal_dispensing_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.External_dispensing_scoreColumn)
        End Function

        Public Function IsPrescription_unitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Prescription_unitColumn)
        End Function

        Public Function IsPrescription_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Prescription_countColumn)
        End Function

        Public Function IsPrescription_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Prescription_scoreColumn)
        End Function

        Public Function IsToxin_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Toxin_countColumn)
        End Function

        Public Function IsToxin_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Toxin_scoreColumn)
        End Function

        ''' <summary>
        ''' Null check for the lone dispensing score. It is unaffected by the internal or external
        ''' dispensing columns.
        ''' </summary>
        Public Function IsBasic_dispensing_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Basic_dispensing_scoreColumn)
        End Function

        Public Function IsSc_im_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Sc_im_countColumn)
        End Function

        Public Function IsSc_im_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Sc_im_scoreColumn)
        End Function

        Public Function IsIv_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Iv_countColumn)
        End Function

        Public Function IsIv_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Iv_scoreColumn)
        End Function

        Public Function IsInjection_other_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Injection_other_countColumn)
        End Function

        Public Function IsInjection_other_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Injection_other_scoreColumn)
        End Function

        Public Function IsTreatment_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Treatment_countColumn)
        End Function

        Public Function IsTreatment_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Treatment_scoreColumn)
        End Function

        ''' <summary>
        ''' Checks the treatment medicine score apart from Treatment_score. A row can hold one and
        ''' not the other.
        ''' </summary>
        Public Function IsTreatment_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Treatment_medicine_scoreColumn)
        End Function

        Public Function IsOperation_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Operation_countColumn)
        End Function

        Public Function IsOperation_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Operation_scoreColumn)
        End Function

        Public Function IsOperation_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Operation_medicine_scoreColumn)
        End Function

        Public Function IsAnesthesia_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Anesthesia_countColumn)
        End Function

        Public Function IsAnesthesia_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Anesthesia_scoreColumn)
        End Function

        Public Function IsAnesthesia_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Anesthesia_medicine_scoreColumn)
        End Function

        Public Function IsInspection_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Inspection_countColumn)
        End Function

        Public Function IsInspection_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Inspection_scoreColumn)
        End Function

        Public Function IsInspection_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Inspection_medicine_scoreColumn)
        End Function

        Public Function IsPathology_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Pathology_countColumn)
        End Function

        Public Function IsPathology_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Pathology_scoreColumn)
        End Function

        Public Function IsPathology_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Pathology_medicine_scoreColumn)
        End Function

        Public Function IsImage_examination_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Image_examination_countColumn)
        End Function

        Public Function IsImage_examination_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Image_examination_scoreColumn)
        End Function

        Public Function IsImage_examination_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Image_examination_medicine_scoreColumn)
        End Function

        ''' <summary>
        ''' A False result here only means a number is stored. It may be 0.
        ''' </summary>
        Public Function IsRehabilitation_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Rehabilitation_scoreColumn)
        End Function

        Public Function IsRehabilitation_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Rehabilitation_medicine_scoreColumn)
        End Function

        Public Function IsMental_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Mental_scoreColumn)
        End Function

        Public Function IsMental_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Mental_medicine_scoreColumn)
        End Function

        Public Function IsRadiation_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Radiation_scoreColumn)
        End Function

        Public Function IsRadiation_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Radiation_medicine_scoreColumn)
        End Function

        Public Function IsPrescription_note_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Prescription_note_countColumn)
        End Function

        Public Function IsPrescription_note_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Prescription_note_scoreColumn)
        End Function

        Public Function IsOther_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Other_scoreColumn)
        End Function

        Public Function IsOther_medicine_scoreColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Other_medicine_scoreColumn)
        End Function

        Public Function IsTotal_scoreColumnNull() As Boolean
            ' Use this before reading Total_score. A null total is not the same as a total of 0.
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Total_scoreColumn)
        End Function

        Public Function IsFault_kbnColumnNull() As Boolean
            ' Only this check, not the enum value, tells an empty fault code apart from a stored
            ' code.
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Fault_kbnColumn)
        End Function

        ''' <summary>
        ''' True only for DBNull. Empty or unparseable month text returns False, so a False result
        ''' does not mean the text can be parsed.
        ''' </summary>
        Public Function IsFault_examination_monthColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Fault_examination_monthColumn)
        End Function

        ''' <summary>
        ''' Tells a missing remark apart from an empty one. "" returns False.
        ''' </summary>
        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.RemarksColumn)
        End Function

        ''' <summary>
        ''' Independent of IsTreatment_user_idColumnNull. Either id can be missing while the other
        ''' is set.
        ''' </summary>
        Public Function IsDoctor_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Doctor_idColumn)
        End Function

        ''' <summary>
        ''' Only this check separates a missing insurance kind from any stored code, because the
        ''' getter throws on null rather than returning a default member.
        ''' </summary>
        Public Function IsInsurance_kindColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Insurance_kindColumn)
        End Function

        Public Function IsPrimary_patient_insurance_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Primary_patient_insurance_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Base_idColumn)
        End Function

        ''' <summary>
        ''' Check this before reading Create_date, which throws on null.
        ''' </summary>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Separates a null data state from any stored enum value. The row's RowState plays no part
        ''' in the result.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_sum_viewTable.Data_stateColumn)
        End Function

        Public Sub SetDivision_receipt_sum_idColumnNull()
            ' Stores DBNull.Value. From then on, the typed getter for this column throws until a
            ' value is assigned again. If the column has AllowDBNull set to False, this throws
            ' NoNullAllowedException instead. Every Set...ColumnNull below follows the same rule.
            Me(Me.m_Division_receipt_sum_viewTable.Division_receipt_sum_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            ' Like a setter, clearing raises the column change events and marks an Unchanged row
            ' as Modified.
            Me(Me.m_Division_receipt_sum_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_noColumnNull()
            ' Clears to DBNull, not to an empty string. Afterwards IsMedical_noColumnNull returns
            ' True and Medical_no throws on read.
            Me(Me.m_Division_receipt_sum_viewTable.Medical_noColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Afterwards IsFirst_nameColumnNull returns True. Last_name keeps its value.
        ''' </summary>
        Public Sub SetFirst_nameColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.First_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLast_nameColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Last_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the whole date. There is no way here to clear only the time part.
        ''' </summary>
        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Examination_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the id only. Treatment_user_name keeps its text.
        ''' </summary>
        Public Sub SetTreatment_user_idColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Treatment_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_user_nameColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Treatment_user_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_seqColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Medical_seqColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the count only. Firstvisit_score keeps its value, so the row can show a score
        ''' with no count.
        ''' </summary>
        Public Sub SetFirstvisit_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Firstvisit_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFirstvisit_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Firstvisit_scoreColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears one column of the second-visit trio. The other two are untouched.
        ''' </summary>
        Public Sub SetSecondvisit_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Secondvisit_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSecondvisit_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Secondvisit_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSecondvisit_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Secondvisit_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOut_management_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Out_management_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOut_management_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Out_management_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOut_management_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Out_management_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOvertime_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Overtime_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOvertime_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Overtime_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOvertime_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Overtime_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHoliday_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Holiday_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHoliday_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Holiday_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHoliday_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Holiday_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Midnight_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Midnight_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Midnight_scoreColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the management score. With no companion column, the row then holds no value for
        ''' it at all.
        ''' </summary>
        Public Sub SetMedical_management_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Medical_management_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHouse_call_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.House_call_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHouse_call_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.House_call_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNocturnal_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Nocturnal_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNocturnal_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Nocturnal_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_and_emergency_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Midnight_and_emergency_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMidnight_and_emergency_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Midnight_and_emergency_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_medical_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Home_medical_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_medical_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Home_medical_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_other_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Home_other_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Home_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the internal medicine unit. Internal_medicine_score is not affected.
        ''' </summary>
        Public Sub SetInternal_medicine_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Internal_medicine_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInternal_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Internal_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInternal_dispensing_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInternal_dispensing_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInternal_dispensing_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Internal_dispensing_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPotion_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Potion_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPotion_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Potion_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_medicine_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.External_medicine_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.External_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_dispensing_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.External_dispensing_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_dispensing_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.External_dispensing_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExternal_dispensing_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.External_dispensing_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_unitColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Prescription_unitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Prescription_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Prescription_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToxin_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Toxin_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToxin_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Toxin_scoreColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the lone dispensing score and none of the dispensing group columns.
        ''' </summary>
        Public Sub SetBasic_dispensing_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Basic_dispensing_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSc_im_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Sc_im_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSc_im_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Sc_im_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIv_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Iv_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIv_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Iv_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInjection_other_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Injection_other_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInjection_other_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Injection_other_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Treatment_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Treatment_scoreColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the treatment medicine score only. Treatment_score keeps its value.
        ''' </summary>
        Public Sub SetTreatment_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Treatment_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOperation_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Operation_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOperation_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Operation_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOperation_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Operation_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAnesthesia_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Anesthesia_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAnesthesia_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Anesthesia_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAnesthesia_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Anesthesia_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Inspection_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Inspection_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Inspection_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPathology_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Pathology_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPathology_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Pathology_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPathology_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Pathology_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetImage_examination_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Image_examination_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetImage_examination_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Image_examination_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetImage_examination_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Image_examination_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the rehabilitation score. Rehabilitation_medicine_score stays as it was.
        ''' </summary>
        Public Sub SetRehabilitation_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Rehabilitation_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRehabilitation_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Rehabilitation_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMental_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Mental_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMental_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Mental_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRadiation_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Radiation_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRadiation_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Radiation_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_note_countColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Prescription_note_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrescription_note_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Prescription_note_scoreColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the catch-all score. Total_score is not adjusted.
        ''' </summary>
        Public Sub SetOther_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Other_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_medicine_scoreColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Other_medicine_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTotal_scoreColumnNull()
            ' Clears only the total. The component scores keep their values, because nothing here
            ' ties them together.
            Me(Me.m_Division_receipt_sum_viewTable.Total_scoreColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFault_kbnColumnNull()
            ' After this, IsFault_kbnColumnNull returns True and Fault_kbn throws on read. No
            ' default enum member is substituted.
            Me(Me.m_Division_receipt_sum_viewTable.Fault_kbnColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Stores DBNull, not an empty string. IsFault_examination_monthColumnNull then returns
        ''' True.
        ''' </summary>
        Public Sub SetFault_examination_monthColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Fault_examination_monthColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this, reading Remarks throws until text is assigned again.
        ''' </summary>
        Public Sub SetRemarksColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.RemarksColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears Doctor_id only. Treatment_user_id is unaffected.
        ''' </summary>
        Public Sub SetDoctor_idColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Doctor_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' No default InsuranceKind member is put in the value's place. The getter throws until a
        ''' kind is assigned.
        ''' </summary>
        Public Sub SetInsurance_kindColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Insurance_kindColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the insurance identifier. Insurance_kind keeps its value.
        ''' </summary>
        Public Sub SetPrimary_patient_insurance_idColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Primary_patient_insurance_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing the creation date leaves Create_user_id as it was.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            ' Nothing else in this row clears or refills the audit columns. Clearing the update
            ' date leaves Update_user_id as it was unless it is cleared too.
            Me(Me.m_Division_receipt_sum_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears Update_user_id alone. Update_date keeps its value.
        ''' </summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Division_receipt_sum_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' Clears only this column. The row's own RowState still changes to Modified, because
            ' the clear is itself a column change.
            Me(Me.m_Division_receipt_sum_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class

End Namespace
