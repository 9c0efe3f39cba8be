Namespace Schema

    ''' <summary>
    ''' One result row of the split receipt search view, giving typed access to each column of
    ''' Division_receipt_search_viewTable. No getter checks for DBNull before converting. Reading a
    ''' null cell raises InvalidCastException, and that includes String, Boolean and Date fields.
    ''' Code that may meet a missing value must call the matching IsXxxColumnNull first. Every
    ''' setter writes through the DataRow indexer, so the table's column types, constraints and
    ''' change events apply to each single assignment. The DebuggerStepThrough attribute makes the
    ''' debugger step over these members instead of into them.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Division_receipt_search_viewRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Assigned only in the constructor and never changed afterwards. It is the row's own
        ''' table, held with its concrete type so the named column properties are reachable.
        ''' </summary>
        Private m_Division_receipt_search_viewTable As Division_receipt_search_viewTable
        
        ''' <summary>
        ''' Friend, and it takes a DataRowBuilder, so code outside this assembly cannot call New on
        ''' this row type. Rows come from the owning table, which supplies the builder when it
        ''' creates a row.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor has to run first because it binds the row to its table through
            ' the builder. Me.Table cannot be read until it returns, and the cast in the next step
            ' depends on that order. Moving the cast above this call would break every accessor,
            ' since they all go through the cached table reference.
            MyBase.New(rb)
            ' The cast runs once, when the row is built. A row whose table is not a
            ' Division_receipt_search_viewTable fails here with InvalidCastException instead of on
            ' its first field access. Every accessor below reaches its DataColumn through this
            ' cached reference rather than casting Me.Table on each call.
            Me.m_Division_receipt_search_viewTable = CType(Me.Table, Division_receipt_search_viewTable)
        End Sub
        
        ''' <summary>
        ''' This property holds no state of its own. Each read and write goes through the cached
        ''' table reference into the DataRow's record. Outside BeginEdit that record is the current
        ''' version, and inside an edit it is the proposed one, so an uncommitted edit is already
        ''' visible through the getter.
        ''' </summary>
        Public Property Division_receipt_id() As Integer
            Get
                ' A null receipt id raises InvalidCastException rather than returning 0. Test
                ' IsDivision_receipt_idColumnNull first when the view may leave it empty.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Division_receipt_idColumn),Integer)
            End Get
            Set
                ' The indexer raises the table's ColumnChanging and ColumnChanged events for this
                ' column. If the table has a unique constraint or primary key on it and
                ' constraints are enforced, a duplicate id raises ConstraintException here, or at
                ' EndEdit when the row is inside BeginEdit.
                Me(Me.m_Division_receipt_search_viewTable.Division_receipt_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a second Integer key in the same row. The typed getter cannot tell a missing id
        ''' from a present one, so IsDivision_receipt_sum_idColumnNull is the only check that works
        ''' before a read.
        ''' </summary>
        Public Property Division_receipt_sum_id() As Integer
            Get
                ' Read separately from Division_receipt_id. This row does not check that the two
                ' ids belong together, and either can be null while the other is set.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Division_receipt_sum_idColumn),Integer)
            End Get
            Set
                ' Nothing converted to Integer is 0. Assigning Nothing here therefore stores 0, a
                ' real value, and IsDivision_receipt_sum_idColumnNull keeps returning False.
                ' Clearing the id takes SetDivision_receipt_sum_idColumnNull.
                Me(Me.m_Division_receipt_search_viewTable.Division_receipt_sum_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_id() As Integer
            Get
                ' A null patient id throws on read like every other Integer field. The row does
                ' not look the patient up, so the id and the patient fields beside it are only as
                ' consistent as the stored view.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Patient_idColumn),Integer)
            End Get
            Set
                ' On a row in the Unchanged state, this assignment moves RowState to Modified and
                ' keeps the old id as the Original version. RejectChanges can restore it until
                ' AcceptChanges commits the new value.
                Me(Me.m_Division_receipt_search_viewTable.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Medical_no() As String
            Get
                ' A null medical number raises InvalidCastException here, not Nothing and not an
                ' empty string. VB's CType from DBNull to String does not map the null. Every
                ' String getter in this row has the same rule.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Medical_noColumn),String)
            End Get
            Set
                ' Assigning Nothing here does not clear the field. The DataColumn rejects a null
                ' reference with ArgumentException and asks for DBNull instead. Use
                ' SetMedical_noColumnNull to clear it; the same holds for every String setter
                ' below.
                Me(Me.m_Division_receipt_search_viewTable.Medical_noColumn) = value
            End Set
        End Property
        
        Public Property Patient_name() As String
            Get
                ' If the column's DataType is not String, VB's CType turns the stored object into
                ' its text form. A stored string comes back as it is, with no trimming or padding,
                ' so trailing spaces from the source survive.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Patient_nameColumn),String)
            End Get
            Set
                ' An empty string is a stored value, not a null. After Patient_name is set to "",
                ' IsPatient_nameColumnNull returns False. If the column sets MaxLength, a longer
                ' name raises ArgumentException and the cell keeps its old text.
                Me(Me.m_Division_receipt_search_viewTable.Patient_nameColumn) = value
            End Set
        End Property
        
        Public Property Examination_date() As Date
            Get
                ' A null examination date raises InvalidCastException rather than returning
                ' Date.MinValue. Reception_date, First_visit_date and the audit dates have the
                ' same rule.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Examination_dateColumn),Date)
            End Get
            Set
                ' Assigning Nothing stores the default Date, midnight on the first day of year 1,
                ' as a real value. IsExamination_dateColumnNull then returns False, so marking the
                ' date unknown needs SetExamination_dateColumnNull. The column's DateTimeMode
                ' governs how the Date's Kind is kept.
                Me(Me.m_Division_receipt_search_viewTable.Examination_dateColumn) = value
            End Set
        End Property
        
        Public Property Treatment_user_id() As Integer
            Get
                ' The treating user's id and Treatment_user_name are separate columns. Setting one
                ' does not refresh the other.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Treatment_user_idColumn),Integer)
            End Get
            Set
                ' Wrap this and the Treatment_user_name assignment in BeginEdit and EndEdit, and
                ' RowChanged fires once for the pair. ColumnChanged still fires for each
                ' assignment, with the proposed value.
                Me(Me.m_Division_receipt_search_viewTable.Treatment_user_idColumn) = value
            End Set
        End Property
        
        Public Property Treatment_user_name() As String
            Get
                ' A null name and a null Treatment_user_id are separate states. Either can be
                ' DBNull while the other holds a value, so each needs its own IsXxxColumnNull test
                ' before its getter runs.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Treatment_user_nameColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Treatment_user_nameColumn) = value
            End Set
        End Property
        
        Public Property Master_kind() As String
            Get
                ' Master_kind is returned as raw text with no validation. This row does not check
                ' it against Master_code or against any list of allowed kinds.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Master_kindColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Master_kindColumn) = value
            End Set
        End Property
        
        Public Property Master_code() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Master_codeColumn),String)
            End Get
            Set
                ' The code is stored exactly as given, with leading zeros and spaces kept, because
                ' the setter neither trims nor pads. For example, "0012" and "12" remain two
                ' different codes in this column.
                Me(Me.m_Division_receipt_search_viewTable.Master_codeColumn) = value
            End Set
        End Property
        
        Public Property Input_comment() As String
            Get
                ' Free text returned whole. The getter does not cut a long comment, and only a
                ' MaxLength on the column would limit what the setter accepts.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Input_commentColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Input_commentColumn) = value
            End Set
        End Property
        
        Public Property Zainum() As Integer
            Get
                ' A null Zainum raises InvalidCastException rather than returning 0, and Rennum
                ' below has the same rule. Neither value is derived from another field in this
                ' row.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.ZainumColumn),Integer)
            End Get
            Set
                ' Zero and negative numbers are accepted here, since the setter has no range
                ' check. Any limit on Zainum has to be enforced by the caller before assigning.
                Me(Me.m_Division_receipt_search_viewTable.ZainumColumn) = value
            End Set
        End Property
        
        Public Property Rennum() As Integer
            Get
                ' If the column's type is wider than Integer, for example Long, a stored value
                ' above 2147483647 raises OverflowException in this cast rather than wrapping
                ' around. If the stored value is a Decimal or Double, VB rounds half to even, so
                ' 2.5 reads as 2 and 3.5 reads as 4.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.RennumColumn),Integer)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.RennumColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Worked case: the cell holds 99 and divisionCategory has no member with that value. The
        ''' getter returns the enum value 99, its ToString gives "99" rather than a member name, and
        ''' a Select Case over the named members falls through to Case Else.
        ''' </summary>
        Public Property Division_category() As Global.FENDAZA.Common.EnumsReceipt.divisionCategory
            Get
                ' CType turns the stored number into the enum without checking that it names a
                ' defined member. A code with no matching member comes back as a bare enum value
                ' rather than as an error. A null cell still raises InvalidCastException.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Division_categoryColumn),Global.FENDAZA.Common.EnumsReceipt.divisionCategory)
            End Get
            Set
                ' The enum value goes into the indexer as a boxed enum. The column's DataType
                ' decides whether it is stored or converted, and a value the column cannot hold
                ' raises ArgumentException.
                Me(Me.m_Division_receipt_search_viewTable.Division_categoryColumn) = value
            End Set
        End Property
        
        Public Property Syoho_kbn() As Global.FENDAZA.Common.Enums.ShohoKbn
            Get
                ' Converted to Enums.ShohoKbn the same way as Division_category. A stored code
                ' with no matching member passes through unchecked, and a null cell throws.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Syoho_kbnColumn),Global.FENDAZA.Common.Enums.ShohoKbn)
            End Get
            Set
                ' The value is stored once the column's type has converted it. Nothing here calls
                ' Enum.IsDefined, so an integer cast to ShohoKbn that names no member is written
                ' without complaint and read back the same way.
                Me(Me.m_Division_receipt_search_viewTable.Syoho_kbnColumn) = value
            End Set
        End Property
        
        Public Property Division_code() As String
            Get
                ' Division_code is a String column kept apart from Division_category. This row
                ' derives neither from the other, so a code and a category that disagree are both
                ' returned as stored.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Division_codeColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Division_codeColumn) = value
            End Set
        End Property
        
        Public Property Suryo() As Decimal
            Get
                ' Suryo is a Decimal, so fractional quantities keep their digits. A null quantity
                ' raises InvalidCastException rather than returning 0.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.SuryoColumn),Decimal)
            End Get
            Set
                ' When the column type is Decimal the value keeps its scale, so 1.50 and 1.5
                ' compare equal but print differently. When the column type differs, the indexer
                ' converts the value, and one it cannot hold raises ArgumentException with the
                ' cell unchanged.
                Me(Me.m_Division_receipt_search_viewTable.SuryoColumn) = value
            End Set
        End Property
        
        Public Property AUTO_KBN() As String
            Get
                ' Kept as plain text, unlike the enum-typed columns in this row. The getter does
                ' not restrict which strings can appear, so callers comparing it must match the
                ' stored text exactly, case included.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.AUTO_KBNColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.AUTO_KBNColumn) = value
            End Set
        End Property
        
        Public Property Tensu_discrimination() As String
            Get
                ' Returned as stored text. Nothing in this row parses it or checks it against
                ' Tensu, so a caller that needs a numeric meaning from it must interpret it
                ' itself.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Tensu_discriminationColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Tensu_discriminationColumn) = value
            End Set
        End Property
        
        Public Property Tensu() As Decimal
            Get
                ' Tensu is read as stored. Tensu_discrimination is a separate String column, and
                ' this row does not interpret it or use it to adjust Tensu.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.TensuColumn),Decimal)
            End Get
            Set
                ' Writes Tensu alone. Worked case: with Tensu 10, Suryo 2 and Amount 200 stored,
                ' setting Tensu to 12 leaves Amount at 200 until the caller assigns Amount as
                ' well.
                Me(Me.m_Division_receipt_search_viewTable.TensuColumn) = value
            End Set
        End Property
        
        Public Property Amount() As Decimal
            Get
                ' Amount is read as stored. This row does not compute it from Tensu or Suryo, and
                ' setting any one of the three leaves the other two unchanged. Code that needs
                ' them to agree must set them together.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.AmountColumn),Decimal)
            End Get
            Set
                ' Amount is written as given and keeps every decimal place in the row. Nothing
                ' here rounds it or checks its sign, so a negative or overly precise amount is
                ' stored as is.
                Me(Me.m_Division_receipt_search_viewTable.AmountColumn) = value
            End Set
        End Property
        
        Public Property Input_1() As String
            Get
                ' The four Input_n columns are separate slots with no order enforced. Input_3 can
                ' hold text while Input_1 and Input_2 are null, so test each slot before reading
                ' it.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Input_1Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Input_1Column) = value
            End Set
        End Property
        
        Public Property Input_2() As String
            Get
                ' Read on its own. Clearing Input_1 does not shift Input_2 down into the first
                ' slot.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Input_2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Input_2Column) = value
            End Set
        End Property
        
        Public Property Input_3() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Input_3Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Input_3Column) = value
            End Set
        End Property
        
        Public Property Input_4() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Input_4Column),String)
            End Get
            Set
                ' Writes only the fourth slot. The other Input_n columns keep their values and
                ' their null states.
                Me(Me.m_Division_receipt_search_viewTable.Input_4Column) = value
            End Set
        End Property
        
        Public Property Patient_name_kana() As String
            Get
                ' Read separately from Patient_name. Nothing here converts one into the other or
                ' checks that the reading matches the name, so code that sorts or searches by
                ' reading must test this column's null on its own.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Patient_name_kanaColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Patient_name_kanaColumn) = value
            End Set
        End Property
        
        Public Property Marriage_flag() As Boolean
            Get
                ' A null flag is not read as False. The cast from DBNull raises
                ' InvalidCastException, so a caller that treats a missing flag as "no" must test
                ' IsMarriage_flagColumnNull first. Every Boolean field in this row behaves this
                ' way.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Marriage_flagColumn),Boolean)
            End Get
            Set
                ' Assigning False stores a value, not a null. After Marriage_flag is set to False,
                ' IsMarriage_flagColumnNull returns False, and the only way back to the unknown
                ' state is SetMarriage_flagColumnNull.
                Me(Me.m_Division_receipt_search_viewTable.Marriage_flagColumn) = value
            End Set
        End Property
        
        Public Property Birth_name() As String
            Get
                ' Birth_name, Receipt_name and Patient_name are three independent columns. This
                ' getter returns only its own column and never falls back to another name when it
                ' is null.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Birth_nameColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Birth_nameColumn) = value
            End Set
        End Property
        
        Public Property Receipt_name() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Receipt_nameColumn),String)
            End Get
            Set
                ' Changing the receipt name leaves Patient_name and Birth_name untouched. Inside
                ' BeginEdit the change stays in the proposed version, and CancelEdit throws it
                ' away.
                Me(Me.m_Division_receipt_search_viewTable.Receipt_nameColumn) = value
            End Set
        End Property
        
        Public Property Sex_kbn() As Global.FENDAZA.Common.Enums.Sex
            Get
                ' Converted to Enums.Sex without a range check. A stored number outside the enum's
                ' members is returned as is, and a null cell throws.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Sex_kbnColumn),Global.FENDAZA.Common.Enums.Sex)
            End Get
            Set
                ' Nothing as an enum is the value 0, whether or not Sex has a member with that
                ' value. Assigning it stores 0, a real value, so IsSex_kbnColumnNull returns False
                ' afterwards.
                Me(Me.m_Division_receipt_search_viewTable.Sex_kbnColumn) = value
            End Set
        End Property
        
        Public Property Birth_date() As Date
            Get
                ' A null birth date throws on read. Age is not recomputed from this value when it
                ' changes.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Birth_dateColumn),Date)
            End Get
            Set
                ' The time part of the Date is stored as given, because nothing here truncates it
                ' to midnight. Two birth dates on the same day but with different times therefore
                ' compare unequal.
                Me(Me.m_Division_receipt_search_viewTable.Birth_dateColumn) = value
            End Set
        End Property
        
        Public Property Age() As Integer
            Get
                ' Age comes from its own column. Nothing here derives it from Birth_date or keeps
                ' the two in step, so a changed Birth_date does not update Age. A null Age raises
                ' InvalidCastException instead of returning 0.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.AgeColumn),Integer)
            End Get
            Set
                ' Any Integer is accepted, negatives included, and no check ties it to Birth_date.
                ' Worked case: a Birth_date decades in the past can be stored with Age 5, and both
                ' read back unchanged.
                Me(Me.m_Division_receipt_search_viewTable.AgeColumn) = value
            End Set
        End Property
        
        Public Property Home_phone() As String
            Get
                ' The number comes back as stored text. No formatting, digit check or normalising
                ' of separators happens here, so "03-1234" and "031234" are different values.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Home_phoneColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Home_phoneColumn) = value
            End Set
        End Property
        
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                ' Nothing here links this flag to Home_phone. The flag can be True while the
                ' number is null, and each is tested, set and cleared on its own. The mobile phone
                ' and fax pairs follow the same rule.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Contactable_home_phone_flagColumn),Boolean)
            End Get
            Set
                ' The assignment raises ColumnChanged for this column only. A handler that keeps
                ' the flag and Home_phone in step has to listen for changes to both columns.
                Me(Me.m_Division_receipt_search_viewTable.Contactable_home_phone_flagColumn) = value
            End Set
        End Property
        
        Public Property Mobile_phone() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Mobile_phoneColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Mobile_phoneColumn) = value
            End Set
        End Property
        
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                ' A null mobile flag throws here even when Mobile_phone holds a number. Test
                ' IsContactable_mobile_phone_flagColumnNull first to tell an unknown flag from
                ' False.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Contactable_mobile_phone_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Contactable_mobile_phone_flagColumn) = value
            End Set
        End Property
        
        Public Property Fax() As String
            Get
                ' Returned as stored text. An empty string passes IsFaxColumnNull, so a caller
                ' that needs a usable number should check the length as well.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.FaxColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.FaxColumn) = value
            End Set
        End Property
        
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Contactable_fax_flagColumn),Boolean)
            End Get
            Set
                ' Writes the fax flag only. Fax keeps its number or its null, and the two home and
                ' mobile flags are unaffected.
                Me(Me.m_Division_receipt_search_viewTable.Contactable_fax_flagColumn) = value
            End Set
        End Property
        
        Public Property Call_by_kbn() As Global.FENDAZA.Common.Enums.CallBy
            Get
                ' Converted to Enums.CallBy without a range check. Call_by_memo is a separate
                ' column and is not cleared or filled when this value changes.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Call_by_kbnColumn),Global.FENDAZA.Common.Enums.CallBy)
            End Get
            Set
                ' Call_by_memo keeps its old text after this assignment. Clearing the memo takes a
                ' separate SetCall_by_memoColumnNull call.
                Me(Me.m_Division_receipt_search_viewTable.Call_by_kbnColumn) = value
            End Set
        End Property
        
        Public Property Call_by_memo() As String
            Get
                ' Returned as stored text, whatever Call_by_kbn currently holds. The getter does
                ' not check whether a memo makes sense for that value.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Call_by_memoColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Call_by_memoColumn) = value
            End Set
        End Property
        
        Public Property Mail_personal() As String
            Get
                ' The address is returned as stored, with no format check. An empty string is a
                ' value and passes the null test, so a caller needing a usable address should
                ' check its length too.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Mail_personalColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Mail_personalColumn) = value
            End Set
        End Property
        
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                ' The permission flag and the Mail_personal address are independent columns. The
                ' flag may be True while the address is null, so test both before using the
                ' address.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Mail_personal_allowed_flagColumn),Boolean)
            End Get
            Set
                ' Sets the permission alone. Setting True does not require Mail_personal to hold
                ' an address, and setting False does not clear it.
                Me(Me.m_Division_receipt_search_viewTable.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Mail_mobile() As String
            Get
                ' Read independently of Mail_personal. Either address can be present while the
                ' other is null, so neither is a fallback for the other in this row.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Mail_mobileColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Mail_mobileColumn) = value
            End Set
        End Property
        
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                ' Same independence as the personal mail pair. This flag is not tied to
                ' Mail_mobile being filled.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Mail_mobile_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Zip_code_home() As String
            Get
                ' Kept as a String, so leading zeros and any separator survive. Converting it to a
                ' number before storing would drop the zeros.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Zip_code_homeColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Zip_code_homeColumn) = value
            End Set
        End Property
        
        Public Property Address_home1() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Address_home1Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Address_home1Column) = value
            End Set
        End Property
        
        Public Property Address_home2() As String
            Get
                ' Address_home2 may hold text while Address_home1 is null. Code that joins the two
                ' lines must test each one, or it will hit InvalidCastException on the null line.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Address_home2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Address_home2Column) = value
            End Set
        End Property
        
        Public Property Dm_home_flag() As Boolean
            Get
                ' The home mail flag is independent of the home address fields. It can be True
                ' while Zip_code_home and both address lines are null.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Dm_home_flagColumn),Boolean)
            End Get
            Set
                ' Writes the flag only. The home address columns keep their values, so setting
                ' True here with an empty address is accepted.
                Me(Me.m_Division_receipt_search_viewTable.Dm_home_flagColumn) = value
            End Set
        End Property
        
        Public Property Other_name() As String
            Get
                ' Read on its own. Nothing here requires Other_name to be filled when
                ' Zip_code_other or the other address lines are.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Other_nameColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Other_nameColumn) = value
            End Set
        End Property
        
        Public Property Zip_code_other() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Zip_code_otherColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Zip_code_otherColumn) = value
            End Set
        End Property
        
        Public Property Address_other1() As String
            Get
                ' Address_other1 and Address_other2 follow the same independence as the home pair.
                ' Either can be null alone.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Address_other1Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Address_other1Column) = value
            End Set
        End Property
        
        Public Property Address_other2() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Address_other2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Address_other2Column) = value
            End Set
        End Property
        
        Public Property Dm_other_flag() As Boolean
            Get
                ' Same independence as Dm_home_flag, here for the other-address fields and
                ' Other_name.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Dm_other_flagColumn),Boolean)
            End Get
            Set
                ' Writes the flag only, with no check that Zip_code_other or the other address
                ' lines hold anything.
                Me(Me.m_Division_receipt_search_viewTable.Dm_other_flagColumn) = value
            End Set
        End Property
        
        Public Property First_visit_date() As Date
            Get
                ' Nothing compares First_visit_date with Examination_date or Reception_date. A
                ' first visit dated after the examination is stored and returned unchanged.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.First_visit_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.First_visit_dateColumn) = value
            End Set
        End Property
        
        Public Property Precautions() As String
            Get
                ' Free text returned whole. The getter does not shorten it, but a MaxLength on the
                ' column would make the setter reject longer text with ArgumentException.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.PrecautionsColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.PrecautionsColumn) = value
            End Set
        End Property
        
        Public Property Occupation_name() As String
            Get
                ' Returned as stored text, with no mapping to a list of occupations.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Occupation_nameColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Occupation_nameColumn) = value
            End Set
        End Property
        
        Public Property Death_flag() As Boolean
            Get
                ' False and null are different states for this Boolean. A stored False reads back
                ' as False, while a null throws here, so IsDeath_flagColumnNull is the way to
                ' detect an unknown flag.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Death_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Death_flagColumn) = value
            End Set
        End Property
        
        Public Property Death_date() As Date
            Get
                ' Death_date is not tied to Death_flag. A row can hold a date while the flag is
                ' False, or the flag True with a null date, so test both rather than inferring one
                ' from the other.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Death_dateColumn),Date)
            End Get
            Set
                ' Setting a date leaves Death_flag as it was. A caller that wants the two to agree
                ' must assign both, and must call SetDeath_dateColumnNull as well as changing the
                ' flag to undo a date.
                Me(Me.m_Division_receipt_search_viewTable.Death_dateColumn) = value
            End Set
        End Property
        
        Public Property Point_member_flag() As Boolean
            Get
                ' Read alone. No member of this row depends on the point membership flag or
                ' changes it.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Point_member_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Point_member_flagColumn) = value
            End Set
        End Property
        
        Public Property Introduce_name() As String
            Get
                ' Returned as stored text. An empty string and a null are different states, and
                ' only the null makes the getter throw.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Introduce_nameColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Introduce_nameColumn) = value
            End Set
        End Property
        
        Public Property Special_name1() As String
            Get
                ' Special_name1 to Special_name3 are three independent slots, in the same way as
                ' the infection and allergy names. A null first slot says nothing about the other
                ' two.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Special_name1Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Special_name1Column) = value
            End Set
        End Property
        
        Public Property Special_name2() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Special_name2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Special_name2Column) = value
            End Set
        End Property
        
        Public Property Special_name3() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Special_name3Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Special_name3Column) = value
            End Set
        End Property
        
        Public Property Height() As Decimal
            Get
                ' Height is stored as a Decimal with no unit or range check in this row. A null
                ' height raises InvalidCastException instead of returning 0, and Weight below has
                ' the same rule.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.HeightColumn),Decimal)
            End Get
            Set
                ' The Decimal goes in unchanged. A height in another unit, a zero or a negative
                ' value is stored as given.
                Me(Me.m_Division_receipt_search_viewTable.HeightColumn) = value
            End Set
        End Property
        
        Public Property Weight() As Decimal
            Get
                ' Read separately from Height. No figure derived from the two is held or computed
                ' in this row.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.WeightColumn),Decimal)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.WeightColumn) = value
            End Set
        End Property
        
        Public Property Blood_rhway_kbn() As Global.FENDAZA.Common.Enums.BloodRhway
            Get
                ' Converted to Enums.BloodRhway without a range check. It is independent of
                ' Blood_abway_kbn, and either may be null alone.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Blood_rhway_kbnColumn),Global.FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set
                ' Writes only the Rh value. Blood_abway_kbn keeps its value or its null.
                Me(Me.m_Division_receipt_search_viewTable.Blood_rhway_kbnColumn) = value
            End Set
        End Property
        
        Public Property Blood_abway_kbn() As Global.FENDAZA.Common.Enums.BloodAbway
            Get
                ' Converted to Enums.BloodAbway the same way. An unknown stored code is returned
                ' as a bare enum value.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Blood_abway_kbnColumn),Global.FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set
                ' Writes only the ABO value. An integer cast to BloodAbway that names no member is
                ' stored as given.
                Me(Me.m_Division_receipt_search_viewTable.Blood_abway_kbnColumn) = value
            End Set
        End Property
        
        Public Property Smoking_flag() As Boolean
            Get
                ' Smoking_flag and Smoking_detail are separate columns. Detail text may be present
                ' while the flag is False or null, and the drinking pair below works the same way.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Smoking_flagColumn),Boolean)
            End Get
            Set
                ' Writes the flag only. Smoking_detail keeps its text, so setting the flag to
                ' False leaves any detail in place.
                Me(Me.m_Division_receipt_search_viewTable.Smoking_flagColumn) = value
            End Set
        End Property
        
        Public Property Smoking_detail() As String
            Get
                ' The detail text is returned even when Smoking_flag is False. A caller that hides
                ' details for non-smokers has to test the flag itself.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Smoking_detailColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Smoking_detailColumn) = value
            End Set
        End Property
        
        Public Property Drinking_flag() As Boolean
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Drinking_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Drinking_flagColumn) = value
            End Set
        End Property
        
        Public Property Drinking_detail() As String
            Get
                ' Returned whatever Drinking_flag holds. The pair is tested and cleared column by
                ' column, like the smoking pair.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Drinking_detailColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Drinking_detailColumn) = value
            End Set
        End Property
        
        Public Property Infection_name1() As String
            Get
                ' The three infection names are independent slots. An empty first slot does not
                ' imply that the later ones are empty.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Infection_name1Column),String)
            End Get
            Set
                ' Writing slot 1 does not shift the other slots. A caller that removes an entry
                ' and wants no gap must move the remaining values itself.
                Me(Me.m_Division_receipt_search_viewTable.Infection_name1Column) = value
            End Set
        End Property
        
        Public Property Infection_name2() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Infection_name2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Infection_name2Column) = value
            End Set
        End Property
        
        Public Property Infection_name3() As String
            Get
                ' Read on its own. Infection_name3 can hold text while the first two slots are
                ' null.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Infection_name3Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Infection_name3Column) = value
            End Set
        End Property
        
        Public Property Allergy_name1() As String
            Get
                ' The three allergy names are independent slots like the infection names. Each one
                ' is tested and cleared on its own.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Allergy_name1Column),String)
            End Get
            Set
                ' Writes slot 1 only. Allergy_name2 and Allergy_name3 keep their values.
                Me(Me.m_Division_receipt_search_viewTable.Allergy_name1Column) = value
            End Set
        End Property
        
        Public Property Allergy_name2() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Allergy_name2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Allergy_name2Column) = value
            End Set
        End Property
        
        Public Property Allergy_name3() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Allergy_name3Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Allergy_name3Column) = value
            End Set
        End Property
        
        Public Property Infection_remarks() As String
            Get
                ' Held apart from the three infection names. Clearing the names does not clear
                ' these remarks, and the reverse is also true.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Infection_remarksColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Infection_remarksColumn) = value
            End Set
        End Property
        
        Public Property Medical_history() As String
            Get
                ' Returned as stored free text, with no link to the infection or allergy columns.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Medical_historyColumn),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Medical_historyColumn) = value
            End Set
        End Property
        
        Public Property Other_clinic_time_1() As String
            Get
                ' The time and content columns for each other-clinic entry are separate. One can
                ' be null while the other is set.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Other_clinic_time_1Column),String)
            End Get
            Set
                ' The time is a String, so it is stored as given and never parsed or checked as a
                ' time here.
                Me(Me.m_Division_receipt_search_viewTable.Other_clinic_time_1Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_content_1() As String
            Get
                ' Content for entry 1 is linked to Other_clinic_time_1 only by its name. Each has
                ' its own null test.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Other_clinic_content_1Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Other_clinic_content_1Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_time_2() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Other_clinic_time_2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Other_clinic_time_2Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_content_2() As String
            Get
                ' Read separately from Other_clinic_time_2. Entry 2 can be filled while entry 1 is
                ' empty.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Other_clinic_content_2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Other_clinic_content_2Column) = value
            End Set
        End Property
        
        Public Property Staff_job_name1() As String
            Get
                ' Each staff job name and staff name pair are independent columns. This row does
                ' not require both to be filled together.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Staff_job_name1Column),String)
            End Get
            Set
                ' Writes the job name only. Staff_name1 keeps its value, so a job name can be
                ' stored with no person against it.
                Me(Me.m_Division_receipt_search_viewTable.Staff_job_name1Column) = value
            End Set
        End Property
        
        Public Property Staff_name1() As String
            Get
                ' Returned as stored text. Nothing here checks it against Staff_job_name1 or
                ' against any list of staff.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Staff_name1Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Staff_name1Column) = value
            End Set
        End Property
        
        Public Property Staff_job_name2() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Staff_job_name2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Staff_job_name2Column) = value
            End Set
        End Property
        
        Public Property Staff_name2() As String
            Get
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Staff_name2Column),String)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Staff_name2Column) = value
            End Set
        End Property
        
        Public Property Reception_date() As Date
            Get
                ' Not compared with Examination_date. The getter returns this date as stored, time
                ' part included.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Reception_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Reception_dateColumn) = value
            End Set
        End Property
        
        Public Property Patient_pconnect_id() As Integer
            Get
                ' A null Patient_pconnect_id throws on read. Its creation date below is a separate
                ' column and can be null on its own.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Patient_pconnect_idColumn),Integer)
            End Get
            Set
                ' Setting the id does not stamp Patient_pconnect_create_date. The creation date
                ' keeps whatever value or null it had.
                Me(Me.m_Division_receipt_search_viewTable.Patient_pconnect_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_pconnect_create_date() As Date
            Get
                ' Read alone. This date can be present while Patient_pconnect_id is null.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Patient_pconnect_create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Patient_pconnect_create_dateColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                ' A null Base_id raises InvalidCastException rather than returning 0.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Base_idColumn),Integer)
            End Get
            Set
                ' Any Integer is accepted, and no check ties the value to another column in this
                ' row.
                Me(Me.m_Division_receipt_search_viewTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                ' The audit fields hold stored values only. Nothing in this row stamps
                ' Create_date, Update_date or the user ids when another field changes.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Create_dateColumn),Date)
            End Get
            Set
                ' The caller supplies the creation stamp. Nothing in this row reads the clock.
                Me(Me.m_Division_receipt_search_viewTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                ' Holds an Integer id only. The row has no column with the name of the creating
                ' user.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                ' Nothing requires Update_date to be later than Create_date, and both are returned
                ' as stored.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                ' Read alone. Changing any other field in this row does not set this id.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Division_receipt_search_viewTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                ' Converted to Enums.DataState without a range check. An unknown state code comes
                ' back as a bare enum value, and a null cell throws.
                Return CType(Me(Me.m_Division_receipt_search_viewTable.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                ' The Data_state column and the DataRow's own RowState are separate. Writing a
                ' DataState here does not change RowState, and AcceptChanges or RejectChanges do
                ' not rewrite this column beyond restoring its stored versions.
                Me(Me.m_Division_receipt_search_viewTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsDivision_receipt_idColumnNull() As Boolean
            ' True only when the cell holds DBNull. A zero, an empty string or False is a stored
            ' value and returns False here. Like the getters, it reads the current version, so on
            ' a deleted row it raises DeletedRowInaccessibleException.
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Division_receipt_idColumn)
        End Function
        
        ''' <summary>
        ''' Checks only for DBNull. Use it rather than comparing Division_receipt_sum_id with 0,
        ''' because the getter throws on a null before any comparison can run.
        ''' </summary>
        Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Division_receipt_sum_idColumn)
        End Function
        
        ''' <summary>
        ''' A stored 0 returns False here. Only DBNull counts as a missing patient id.
        ''' </summary>
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Patient_idColumn)
        End Function
        
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Medical_noColumn)
        End Function
        
        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Patient_nameColumn)
        End Function
        
        ''' <summary>
        ''' A stored default Date, midnight on the first day of year 1, returns False here. The
        ''' value written by assigning Nothing to Examination_date is not treated as missing.
        ''' </summary>
        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Examination_dateColumn)
        End Function
        
        Public Function IsTreatment_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Treatment_user_idColumn)
        End Function
        
        Public Function IsTreatment_user_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Treatment_user_nameColumn)
        End Function
        
        Public Function IsMaster_kindColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Master_kindColumn)
        End Function
        
        Public Function IsMaster_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Master_codeColumn)
        End Function
        
        Public Function IsInput_commentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Input_commentColumn)
        End Function
        
        ''' <summary>
        ''' Zero is a stored value and returns False here. Only DBNull makes Zainum throw.
        ''' </summary>
        Public Function IsZainumColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.ZainumColumn)
        End Function
        
        Public Function IsRennumColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.RennumColumn)
        End Function
        
        ''' <summary>
        ''' Checks only for DBNull. A stored number that names no divisionCategory member still
        ''' returns False, so passing this test does not mean the getter will return a defined
        ''' member.
        ''' </summary>
        Public Function IsDivision_categoryColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Division_categoryColumn)
        End Function
        
        Public Function IsSyoho_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Syoho_kbnColumn)
        End Function
        
        Public Function IsDivision_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Division_codeColumn)
        End Function
        
        Public Function IsSuryoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.SuryoColumn)
        End Function
        
        Public Function IsAUTO_KBNColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.AUTO_KBNColumn)
        End Function
        
        Public Function IsTensu_discriminationColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Tensu_discriminationColumn)
        End Function
        
        ''' <summary>
        ''' Tests Tensu only. Tensu_discrimination and Amount each need their own check.
        ''' </summary>
        Public Function IsTensuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.TensuColumn)
        End Function
        
        ''' <summary>
        ''' Amount may be null while Tensu and Suryo hold values, because each column is nulled on
        ''' its own.
        ''' </summary>
        Public Function IsAmountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.AmountColumn)
        End Function
        
        Public Function IsInput_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Input_1Column)
        End Function
        
        Public Function IsInput_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Input_2Column)
        End Function
        
        Public Function IsInput_3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Input_3Column)
        End Function
        
        Public Function IsInput_4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Input_4Column)
        End Function
        
        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Patient_name_kanaColumn)
        End Function
        
        ''' <summary>
        ''' True means unknown, and a stored False returns False here. Together with the getter this
        ''' gives three states: null, False and True.
        ''' </summary>
        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Marriage_flagColumn)
        End Function
        
        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Birth_nameColumn)
        End Function
        
        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Receipt_nameColumn)
        End Function
        
        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Sex_kbnColumn)
        End Function
        
        ''' <summary>
        ''' Tests only the birth date. Age has its own null state and check.
        ''' </summary>
        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Birth_dateColumn)
        End Function
        
        ''' <summary>
        ''' Age may be null while Birth_date is set, or the other way round, because the two are
        ''' stored separately.
        ''' </summary>
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.AgeColumn)
        End Function
        
        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Home_phoneColumn)
        End Function
        
        ''' <summary>
        ''' Tests only the flag. The Home_phone value needs its own IsHome_phoneColumnNull check.
        ''' </summary>
        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Contactable_home_phone_flagColumn)
        End Function
        
        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Mobile_phoneColumn)
        End Function
        
        ''' <summary>
        ''' Tests only the flag. Mobile_phone needs IsMobile_phoneColumnNull on its own.
        ''' </summary>
        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Contactable_mobile_phone_flagColumn)
        End Function
        
        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.FaxColumn)
        End Function
        
        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Contactable_fax_flagColumn)
        End Function
        
        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Call_by_kbnColumn)
        End Function
        
        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Call_by_memoColumn)
        End Function
        
        ''' <summary>
        ''' An empty string returns False here, so this test alone does not prove there is an
        ''' address to use.
        ''' </summary>
        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Mail_personalColumn)
        End Function
        
        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Mail_personal_allowed_flagColumn)
        End Function
        
        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Mail_mobileColumn)
        End Function
        
        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Mail_mobile_allowed_flagColumn)
        End Function
        
        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Zip_code_homeColumn)
        End Function
        
        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Address_home1Column)
        End Function
        
        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Address_home2Column)
        End Function
        
        ''' <summary>
        ''' Tests the flag only. The home address columns are not looked at.
        ''' </summary>
        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Dm_home_flagColumn)
        End Function
        
        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Other_nameColumn)
        End Function
        
        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Zip_code_otherColumn)
        End Function
        
        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Address_other1Column)
        End Function
        
        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Address_other2Column)
        End Function
        
        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Dm_other_flagColumn)
        End Function
        
        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.First_visit_dateColumn)
        End Function
        
        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.PrecautionsColumn)
        End Function
        
        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Occupation_nameColumn)
        End Function
        
        ''' <summary>
        ''' A True result means the flag is unknown, not False. Death_flag would throw on read in
        ''' that case.
        ''' </summary>
        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Death_flagColumn)
        End Function
        
        ''' <summary>
        ''' Test this before reading Death_date. It is independent of IsDeath_flagColumnNull.
        ''' </summary>
        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Death_dateColumn)
        End Function
        
        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Point_member_flagColumn)
        End Function
        
        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Introduce_nameColumn)
        End Function
        
        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Special_name1Column)
        End Function
        
        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Special_name2Column)
        End Function
        
        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Special_name3Column)
        End Function
        
        ''' <summary>
        ''' Height and Weight are nulled independently, so code that needs both must check both. A
        ''' stored zero passes this test.
        ''' </summary>
        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.HeightColumn)
        End Function
        
        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.WeightColumn)
        End Function
        
        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Blood_rhway_kbnColumn)
        End Function
        
        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Blood_abway_kbnColumn)
        End Function
        
        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Smoking_flagColumn)
        End Function
        
        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Smoking_detailColumn)
        End Function
        
        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Drinking_flagColumn)
        End Function
        
        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Drinking_detailColumn)
        End Function
        
        ''' <summary>
        ''' Tests slot 1 only. A True result does not mean slots 2 and 3 are empty.
        ''' </summary>
        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Infection_name1Column)
        End Function
        
        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Infection_name2Column)
        End Function
        
        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Infection_name3Column)
        End Function
        
        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Allergy_name1Column)
        End Function
        
        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Allergy_name2Column)
        End Function
        
        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Allergy_name3Column)
        End Function
        
        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Infection_remarksColumn)
        End Function
        
        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Medical_historyColumn)
        End Function
        
        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Other_clinic_time_1Column)
        End Function
        
        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Other_clinic_content_1Column)
        End Function
        
        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Other_clinic_time_2Column)
        End Function
        
        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Other_clinic_content_2Column)
        End Function
        
        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Staff_job_name1Column)
        End Function
        
        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Staff_name1Column)
        End Function
        
        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Staff_job_name2Column)
        End Function
        
        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Staff_name2Column)
        End Function
        
        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Reception_dateColumn)
        End Function
        
        ''' <summary>
        ''' Tests the id only. Patient_pconnect_create_date can be null or set whatever this
        ''' returns.
        ''' </summary>
        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Patient_pconnect_idColumn)
        End Function
        
        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Patient_pconnect_create_dateColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Update_user_idColumn)
        End Function
        
        ''' <summary>
        ''' Checks for DBNull only. A stored code with no DataState member returns False here, and
        ''' the getter then returns it as a bare enum value.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receipt_search_viewTable.Data_stateColumn)
        End Function
        
        Public Sub SetDivision_receipt_idColumnNull()
            ' This is the only way to put a null into a field, because the typed setters take
            ' non-nullable values. Writing DBNull raises NoNullAllowedException if the column
            ' disallows nulls. Once it succeeds, IsDivision_receipt_idColumnNull returns True and
            ' the getter throws until a value is set again. The same holds for every
            ' SetXxxColumnNull below.
            Me(Me.m_Division_receipt_search_viewTable.Division_receipt_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' On an Unchanged row this write moves RowState to Modified. RejectChanges restores the
        ''' id, and AcceptChanges makes the null the original value.
        ''' </summary>
        Public Sub SetDivision_receipt_sum_idColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Division_receipt_sum_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears only the id. Patient_name, Medical_no and the other patient columns keep their
        ''' values.
        ''' </summary>
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the medical number. Assigning Nothing through the Medical_no setter raises
        ''' ArgumentException rather than clearing it.
        ''' </summary>
        Public Sub SetMedical_noColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Medical_noColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_nameColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Patient_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' This is the only way to mark the date unknown. Writing Date.MinValue instead leaves
        ''' IsExamination_dateColumnNull returning False.
        ''' </summary>
        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Examination_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTreatment_user_idColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Treatment_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTreatment_user_nameColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Treatment_user_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMaster_kindColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Master_kindColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMaster_codeColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Master_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInput_commentColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Input_commentColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetZainumColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.ZainumColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetRennumColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.RennumColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Afterwards the getter throws rather than returning the enum's zero value. Code that
        ''' wants a default member must assign it explicitly.
        ''' </summary>
        Public Sub SetDivision_categoryColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Division_categoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSyoho_kbnColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Syoho_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDivision_codeColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Division_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears Suryo only. Tensu and Amount keep their values, and nothing recomputes Amount.
        ''' </summary>
        Public Sub SetSuryoColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.SuryoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAUTO_KBNColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.AUTO_KBNColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTensu_discriminationColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Tensu_discriminationColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTensuColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.TensuColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears only Amount. Tensu and Suryo keep their values.
        ''' </summary>
        Public Sub SetAmountColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInput_1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Input_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInput_2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Input_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInput_3ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Input_3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInput_4ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Input_4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_name_kanaColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Patient_name_kanaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Moves the flag into its third, unknown state. Marriage_flag then throws on read, which
        ''' is different from a stored False.
        ''' </summary>
        Public Sub SetMarriage_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Marriage_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBirth_nameColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Birth_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReceipt_nameColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Receipt_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSex_kbnColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Sex_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBirth_dateColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Birth_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears only Age. Birth_date is left as it was.
        ''' </summary>
        Public Sub SetAgeColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.AgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetHome_phoneColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Home_phoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the flag only. Home_phone keeps its number.
        ''' </summary>
        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Contactable_home_phone_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMobile_phoneColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Mobile_phoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Contactable_mobile_phone_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFaxColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_fax_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Contactable_fax_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the kind only. Call_by_memo keeps its text.
        ''' </summary>
        Public Sub SetCall_by_kbnColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Call_by_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCall_by_memoColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Call_by_memoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_personalColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Mail_personalColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Mail_personal_allowed_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_mobileColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Mail_mobileColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Mail_mobile_allowed_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetZip_code_homeColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Zip_code_homeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_home1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Address_home1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_home2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Address_home2Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the flag only. The home address columns are left as they were.
        ''' </summary>
        Public Sub SetDm_home_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Dm_home_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_nameColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Other_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetZip_code_otherColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Zip_code_otherColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_other1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Address_other1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_other2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Address_other2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDm_other_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Dm_other_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFirst_visit_dateColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.First_visit_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPrecautionsColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.PrecautionsColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOccupation_nameColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Occupation_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears only the flag. Death_date keeps its value and needs its own
        ''' SetDeath_dateColumnNull.
        ''' </summary>
        Public Sub SetDeath_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Death_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the date only and leaves Death_flag as it was, so a True flag with a null date is
        ''' a state this call can produce.
        ''' </summary>
        Public Sub SetDeath_dateColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Death_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_member_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Point_member_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetIntroduce_nameColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Introduce_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_name1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Special_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_name2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Special_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_name3ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Special_name3Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears Height only. Weight keeps its value.
        ''' </summary>
        Public Sub SetHeightColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.HeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetWeightColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.WeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Blood_rhway_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBlood_abway_kbnColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Blood_abway_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSmoking_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Smoking_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSmoking_detailColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Smoking_detailColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDrinking_flagColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Drinking_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDrinking_detailColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Drinking_detailColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears slot 1 only. Infection_name2 and Infection_name3 do not move up to fill it.
        ''' </summary>
        Public Sub SetInfection_name1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Infection_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_name2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Infection_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_name3ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Infection_name3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_name1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Allergy_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_name2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Allergy_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_name3ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Allergy_name3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_remarksColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Infection_remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_historyColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Medical_historyColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Other_clinic_time_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Other_clinic_content_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Other_clinic_time_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Other_clinic_content_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_job_name1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Staff_job_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_name1ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Staff_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_job_name2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Staff_job_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_name2ColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Staff_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReception_dateColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Reception_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the id and leaves Patient_pconnect_create_date as it was.
        ''' </summary>
        Public Sub SetPatient_pconnect_idColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Patient_pconnect_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Patient_pconnect_create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the creation date only. Create_user_id and the update columns keep their values.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the update user id. Update_date keeps its value, so the two can disagree
        ''' afterwards.
        ''' </summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clears the state column. Data_state then throws on read until a value is set again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Division_receipt_search_viewTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
