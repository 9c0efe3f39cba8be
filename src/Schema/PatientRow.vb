Imports System
Imports System.Data

Namespace Schema
    
    ''' <summary>
    ''' This is a typed row over PatientTable with one property per column, plus an Is...ColumnNull
    ''' and a Set...ColumnNull member for each column. Because of DebuggerStepThrough, stepping into
    ''' any member of this class in the debugger steps over it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class PatientRow
        Inherits System.Data.DataRow
        
        ''' <summary>
        ''' Set once in the constructor and never reassigned. Every accessor relies on it holding
        ''' the PatientTable that owns this row.
        ''' </summary>
        Private m_PatientTable As PatientTable
        
        ''' <summary>
        ''' Friend, so code outside this assembly cannot build a row directly and must get one
        ''' through the table. The builder argument is what ties the new row to that table.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' DataRowBuilder has no public constructor, so the builder always arrives from the
            ' table's own row-creation path, such as NewRow or a load. The new row starts
            ' Detached: it is not yet in the table's Rows collection and becomes Added only when a
            ' caller adds it. Until then each column holds its DefaultValue, which is DBNull
            ' unless the table gives that column another default, so a getter called on a fresh
            ' row can throw before anything has been assigned.
            MyBase.New(rb)
            ' The cast throws InvalidCastException unless the row belongs to a PatientTable, so
            ' this type cannot be attached to any other table. It must come after MyBase.New,
            ' because Me.Table is only available once the builder has been passed to the base
            ' constructor. The table is cached here because a DataRow stays with one table for its
            ' whole life, so every accessor below can use this field instead of casting again.
            Me.m_PatientTable = CType(Me.Table,PatientTable)
        End Sub
        
        ''' <summary>
        ''' Every accessor indexes the row by the DataColumn object taken from the cached table
        ''' rather than by a column name, so no name lookup happens on each call. A column from some
        ''' other table would make the indexer throw ArgumentException, and the constructor's cast
        ''' rules that out here. The property is writable like all the rest. If the table declares a
        ''' unique or primary-key constraint on this column and constraints are enforced, ADO.NET
        ''' checks it when the value is written, or at EndEdit while an edit is open.
        ''' </summary>
        Public Property Patient_id As Integer
            Get
                ' Every getter in this class converts the stored object directly. Reading a column
                ' that holds DBNull therefore throws InvalidCastException; it does not return 0,
                ' False, Nothing or an empty string, and this applies to the String properties as
                ' well. Call the matching Is...ColumnNull function first whenever the column may
                ' be empty. On a row in the Deleted state the read throws
                ' DeletedRowInaccessibleException instead, because a deleted row has no current
                ' version to read.
                Return CType(Me(Me.m_PatientTable.Patient_idColumn),Integer)
            End Get
            Set
                ' Every setter writes through the DataRow indexer. That raises ColumnChanging and
                ' ColumnChanged and marks an unchanged row that is already in its table as
                ' Modified, or does so at EndEdit if an edit is open. The column's DataType
                ' decides what is stored, and a value that cannot be converted to it raises
                ' ArgumentException.
                Me(Me.m_PatientTable.Patient_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For every String property only DBNull makes the getter throw. An empty string is a
        ''' stored value and reads back as an empty string, so a text column can be either empty
        ''' text or null, and IsMedical_noColumnNull tells the two apart. Nothing here trims, pads
        ''' or changes the case of the text.
        ''' </summary>
        Public Property Medical_no As String
            Get
                Return CType(Me(Me.m_PatientTable.Medical_noColumn),String)
            End Get
            Set
                ' If the table sets MaxLength on this column, ADO.NET rejects longer text at this
                ' write with ArgumentException. This setter adds no length check of its own, and
                ' the same holds for every String setter below.
                Me(Me.m_PatientTable.Medical_noColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' First_name and Last_name are read separately, and this class builds no full name from
        ''' them. Code that joins them must test both null functions first. With Last_name empty,
        ''' the Last_name getter throws before any concatenation runs, so the result is an exception
        ''' rather than a half-built name.
        ''' </summary>
        Public Property First_name As String
            Get
                Return CType(Me(Me.m_PatientTable.First_nameColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.First_nameColumn) = value
            End Set
        End Property
        
        Public Property Last_name As String
            Get
                Return CType(Me(Me.m_PatientTable.Last_nameColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Last_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The kana columns are separate from First_name and Last_name. Writing a name does not
        ''' refresh its kana form, and either one can be null while the other holds text.
        ''' </summary>
        Public Property First_name_kana As String
            Get
                Return CType(Me(Me.m_PatientTable.First_name_kanaColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.First_name_kanaColumn) = value
            End Set
        End Property
        
        Public Property Last_name_kana As String
            Get
                Return CType(Me(Me.m_PatientTable.Last_name_kanaColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Last_name_kanaColumn) = value
            End Set
        End Property
        
        Public Property Marriage_flag As Boolean
            Get
                ' VB converts the stored object using its own Boolean rules. If a column's
                ' DataType is numeric rather than Boolean, a stored 0 reads as False and any other
                ' number as True, so a stored 2 reads as True. This applies to every Boolean
                ' getter here.
                Return CType(Me(Me.m_PatientTable.Marriage_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Marriage_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Birth_name is not derived from Marriage_flag or Last_name, and neither of those is
        ''' updated when Birth_name changes.
        ''' </summary>
        Public Property Birth_name As String
            Get
                Return CType(Me(Me.m_PatientTable.Birth_nameColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Birth_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter passes whatever the enum variable holds to the column without an
        ''' Enum.IsDefined check. CType(99, Sex) is therefore written unchanged and later read back
        ''' as that same undefined value, whose ToString is "99" rather than a member name.
        ''' </summary>
        Public Property Sex_kbn As FENDAZA.Common.Enums.Sex
            Get
                ' The cast does not check that the stored number is a defined member of Sex. An
                ' unknown code comes back as an undefined enum value rather than failing here, so
                ' a Select Case on it needs a Case Else.
                Return CType(Me(Me.m_PatientTable.Sex_kbnColumn),FENDAZA.Common.Enums.Sex)
            End Get
            Set
                Me(Me.m_PatientTable.Sex_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Birth_date keeps whatever time of day the assigned Date carries, because this property
        ''' does not cut it to midnight. Comparisons against a whole day, such as with Date.Today,
        ''' should use Birth_date.Date.
        ''' </summary>
        Public Property Birth_date As Date
            Get
                Return CType(Me(Me.m_PatientTable.Birth_dateColumn),Date)
            End Get
            Set
                Me(Me.m_PatientTable.Birth_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Age is stored on its own and is not computed from Birth_date. Changing one leaves the
        ''' other as it was, so the two can disagree.
        ''' </summary>
        Public Property Age As Integer
            Get
                ' Age comes back exactly as stored. A row holding Age 30 still reads 30 after the
                ' next birthday passes, because no code here recalculates it from Birth_date.
                Return CType(Me(Me.m_PatientTable.AgeColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.AgeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The phone, fax and mail columns hold free text. This class applies no format, digit or
        ''' length rule to them, so any string, including one with spaces or hyphens, is stored as
        ''' given.
        ''' </summary>
        Public Property Home_phone As String
            Get
                Return CType(Me(Me.m_PatientTable.Home_phoneColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Home_phoneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' An empty flag does not read as False; the getter throws. Treat
        ''' IsContactable_home_phone_flagColumnNull as a third state alongside True and False, and
        ''' the same holds for every Boolean property here.
        ''' </summary>
        Public Property Contactable_home_phone_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Contactable_home_phone_flagColumn),Boolean)
            End Get
            Set
                ' Writing False stores a real value, and afterwards
                ' IsContactable_home_phone_flagColumnNull returns False. Only
                ' SetContactable_home_phone_flagColumnNull returns the flag to the unknown state.
                Me(Me.m_PatientTable.Contactable_home_phone_flagColumn) = value
            End Set
        End Property
        
        Public Property Mobile_phone As String
            Get
                Return CType(Me(Me.m_PatientTable.Mobile_phoneColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Mobile_phoneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Contactable_mobile_phone_flag is not linked to Mobile_phone. The flag can read True
        ''' while Mobile_phone is null or holds empty text.
        ''' </summary>
        Public Property Contactable_mobile_phone_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Contactable_mobile_phone_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Contactable_mobile_phone_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fax has its own Contactable_fax_flag, and neither column requires the other. Clearing
        ''' Fax leaves the flag's value in place.
        ''' </summary>
        Public Property Fax As String
            Get
                Return CType(Me(Me.m_PatientTable.FaxColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.FaxColumn) = value
            End Set
        End Property
        
        Public Property Contactable_fax_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Contactable_fax_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Contactable_fax_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Call_by_kbn and Call_by_memo are separate columns. Choosing a value for one leaves the
        ''' other untouched, and either can be null on its own.
        ''' </summary>
        Public Property Call_by_kbn As FENDAZA.Common.Enums.CallBy
            Get
                ' As with Sex_kbn, an undefined stored code is returned as an out-of-range CallBy
                ' value without any error.
                Return CType(Me(Me.m_PatientTable.Call_by_kbnColumn),FENDAZA.Common.Enums.CallBy)
            End Get
            Set
                Me(Me.m_PatientTable.Call_by_kbnColumn) = value
            End Set
        End Property
        
        Public Property Call_by_memo As String
            Get
                Return CType(Me(Me.m_PatientTable.Call_by_memoColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Call_by_memoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No mail address syntax is checked here. Mail_personal and Mail_mobile are never
        ''' compared, so both can hold the same text.
        ''' </summary>
        Public Property Mail_personal As String
            Get
                Return CType(Me(Me.m_PatientTable.Mail_personalColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Mail_personalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The consent flags are stored apart from the addresses they refer to. An allowed flag can
        ''' be True while Mail_personal is empty, and clearing the address leaves the flag
        ''' unchanged.
        ''' </summary>
        Public Property Mail_personal_allowed_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Mail_personal_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Mail_mobile As String
            Get
                Return CType(Me(Me.m_PatientTable.Mail_mobileColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Mail_mobileColumn) = value
            End Set
        End Property
        
        Public Property Mail_mobile_allowed_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Mail_mobile_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Regular_mail_allowed_flag is not tied to any address column. A reader deciding whether
        ''' to send by post must check the flag and the Zip_code and Address columns separately,
        ''' each with its own null test.
        ''' </summary>
        Public Property Regular_mail_allowed_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Regular_mail_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Regular_mail_allowed_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Zip codes are stored as text, so leading zeros and any separator are kept exactly as
        ''' written. Nothing here checks the pattern or compares the code with Address_home1.
        ''' </summary>
        Public Property Zip_code_home As String
            Get
                Return CType(Me(Me.m_PatientTable.Zip_code_homeColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Zip_code_homeColumn) = value
            End Set
        End Property
        
        Public Property Address_home1 As String
            Get
                Return CType(Me(Me.m_PatientTable.Address_home1Column),String)
            End Get
            Set
                Me(Me.m_PatientTable.Address_home1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Address_home1 and Address_home2 are two separate text columns. A caller that shows the
        ''' full address joins them and must handle either one being null.
        ''' </summary>
        Public Property Address_home2 As String
            Get
                Return CType(Me(Me.m_PatientTable.Address_home2Column),String)
            End Get
            Set
                Me(Me.m_PatientTable.Address_home2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Dm_home_flag is not linked to the home address columns, and Dm_other_flag is not linked
        ''' to the other-address columns. Either flag can be set while its address is empty.
        ''' </summary>
        Public Property Dm_home_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Dm_home_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Dm_home_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Other_name heads the other-address group, but it does not have to be set when
        ''' Zip_code_other or Address_other1 holds text, and the reverse is also true.
        ''' </summary>
        Public Property Other_name As String
            Get
                Return CType(Me(Me.m_PatientTable.Other_nameColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Other_nameColumn) = value
            End Set
        End Property
        
        Public Property Zip_code_other As String
            Get
                Return CType(Me(Me.m_PatientTable.Zip_code_otherColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Zip_code_otherColumn) = value
            End Set
        End Property
        
        Public Property Address_other1 As String
            Get
                Return CType(Me(Me.m_PatientTable.Address_other1Column),String)
            End Get
            Set
                Me(Me.m_PatientTable.Address_other1Column) = value
            End Set
        End Property
        
        Public Property Address_other2 As String
            Get
                Return CType(Me(Me.m_PatientTable.Address_other2Column),String)
            End Get
            Set
                Me(Me.m_PatientTable.Address_other2Column) = value
            End Set
        End Property
        
        Public Property Dm_other_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Dm_other_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Dm_other_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' First_visit_date, Reception_date and Create_date are three independent Date columns.
        ''' None is filled from another and nothing here orders them, so First_visit_date can be
        ''' later than Reception_date.
        ''' </summary>
        Public Property First_visit_date As Date
            Get
                Return CType(Me(Me.m_PatientTable.First_visit_dateColumn),Date)
            End Get
            Set
                Me(Me.m_PatientTable.First_visit_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Occupation_id is a plain Integer. This class does not look the id up or check that a
        ''' matching record exists, and a stored 0 is a real value distinct from a null column.
        ''' </summary>
        Public Property Occupation_id As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Occupation_idColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Occupation_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting Death_flag changes no other property in this row, Age included.
        ''' </summary>
        Public Property Death_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Death_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Death_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing in this row ties Death_date to Death_flag. Each can be set or cleared on its
        ''' own, so either can be present without the other.
        ''' </summary>
        Public Property Death_date As Date
            Get
                Return CType(Me(Me.m_PatientTable.Death_dateColumn),Date)
            End Get
            Set
                Me(Me.m_PatientTable.Death_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Point_member_flag is a stand-alone Boolean, and no other column in this row is linked to
        ''' it.
        ''' </summary>
        Public Property Point_member_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Point_member_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Point_member_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Introduce_id and Introduce_kbn_id are separate Integer columns written independently.
        ''' Either can be null or 0 while the other holds an id.
        ''' </summary>
        Public Property Introduce_id As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Introduce_idColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Introduce_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three Special_id slots are independent columns. A later slot may be set while an
        ''' earlier one is empty, and nothing here stops the same id from appearing in two slots.
        ''' </summary>
        Public Property Special_id1 As Integer
            Get
                ' To collect the filled slots, call IsSpecial_id1ColumnNull,
                ' IsSpecial_id2ColumnNull and IsSpecial_id3ColumnNull in turn. For example, with
                ' slot 1 null and slot 2 holding 5, reading Special_id1 throws while Special_id2
                ' returns 5.
                Return CType(Me(Me.m_PatientTable.Special_id1Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Special_id1Column) = value
            End Set
        End Property
        
        Public Property Special_id2 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Special_id2Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Special_id2Column) = value
            End Set
        End Property
        
        Public Property Special_id3 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Special_id3Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Special_id3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Zero is a real stored value and differs from an empty column, so clear an unknown height
        ''' with SetHeightColumnNull. This class applies no unit or range check to Height or Weight.
        ''' </summary>
        Public Property Height As Decimal
            Get
                ' Decimal holds base-ten fractions exactly, so a stored 170.5 reads back as 170.5.
                ' If the column is a floating-point type instead, VB converts the stored number to
                ' Decimal at this read.
                Return CType(Me(Me.m_PatientTable.HeightColumn),Decimal)
            End Get
            Set
                Me(Me.m_PatientTable.HeightColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here computes anything from Height and Weight together, and either one can be
        ''' null while the other holds a value.
        ''' </summary>
        Public Property Weight As Decimal
            Get
                Return CType(Me(Me.m_PatientTable.WeightColumn),Decimal)
            End Get
            Set
                Me(Me.m_PatientTable.WeightColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Blood_rhway_kbn and Blood_abway_kbn are independent columns, so one part of the blood
        ''' type can be known while the other is null.
        ''' </summary>
        Public Property Blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway
            Get
                ' An undefined stored code is returned as an out-of-range BloodRhway value without
                ' any error, and an empty column throws rather than giving a default member.
                Return CType(Me(Me.m_PatientTable.Blood_rhway_kbnColumn),FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set
                Me(Me.m_PatientTable.Blood_rhway_kbnColumn) = value
            End Set
        End Property
        
        Public Property Blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway
            Get
                ' An undefined stored code is returned as an out-of-range BloodAbway value without
                ' any error, and an empty column throws rather than giving a default member.
                Return CType(Me(Me.m_PatientTable.Blood_abway_kbnColumn),FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set
                Me(Me.m_PatientTable.Blood_abway_kbnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each flag and its detail text are separate columns. Setting Smoking_flag to False does
        ''' not clear Smoking_detail, and the same applies to Drinking_flag and Drinking_detail.
        ''' </summary>
        Public Property Smoking_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Smoking_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Smoking_flagColumn) = value
            End Set
        End Property
        
        Public Property Smoking_detail As String
            Get
                Return CType(Me(Me.m_PatientTable.Smoking_detailColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Smoking_detailColumn) = value
            End Set
        End Property
        
        Public Property Drinking_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Drinking_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Drinking_flagColumn) = value
            End Set
        End Property
        
        Public Property Drinking_detail As String
            Get
                Return CType(Me(Me.m_PatientTable.Drinking_detailColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Drinking_detailColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three Infection_id slots follow the same rules as the Special_id slots. They have no
        ''' fixed order, gaps are allowed and duplicates are not checked. Infection_remarks is a
        ''' separate column and is not updated by changes to these slots.
        ''' </summary>
        Public Property Infection_id1 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Infection_id1Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Infection_id1Column) = value
            End Set
        End Property
        
        Public Property Infection_id2 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Infection_id2Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Infection_id2Column) = value
            End Set
        End Property
        
        Public Property Infection_id3 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Infection_id3Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Infection_id3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three Allergy_id slots are independent. Gaps and repeated ids are accepted by this
        ''' class, so a reader must check each slot for null on its own.
        ''' </summary>
        Public Property Allergy_id1 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Allergy_id1Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Allergy_id1Column) = value
            End Set
        End Property
        
        Public Property Allergy_id2 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Allergy_id2Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Allergy_id2Column) = value
            End Set
        End Property
        
        Public Property Allergy_id3 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Allergy_id3Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Allergy_id3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Infection_remarks is free text and is not built from Infection_id1 to Infection_id3.
        ''' Writing it leaves those slots as they were.
        ''' </summary>
        Public Property Infection_remarks As String
            Get
                Return CType(Me(Me.m_PatientTable.Infection_remarksColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Infection_remarksColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Medical_history is a single free-text column. It is not connected to the Allergy_id or
        ''' Infection_id slots, so an allergy recorded in a slot need not appear here, and the
        ''' reverse also holds.
        ''' </summary>
        Public Property Medical_history As String
            Get
                Return CType(Me(Me.m_PatientTable.Medical_historyColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Medical_historyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Other_clinic_time columns hold text, not a Date, so nothing here parses or checks
        ''' their format.
        ''' </summary>
        Public Property Other_clinic_time_1 As String
            Get
                Return CType(Me(Me.m_PatientTable.Other_clinic_time_1Column),String)
            End Get
            Set
                Me(Me.m_PatientTable.Other_clinic_time_1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Other_clinic_time_1 and Other_clinic_content_1 are a pair only by name. Each is written
        ''' and cleared on its own, so a time can exist without its content, and the _2 pair behaves
        ''' the same way.
        ''' </summary>
        Public Property Other_clinic_content_1 As String
            Get
                Return CType(Me(Me.m_PatientTable.Other_clinic_content_1Column),String)
            End Get
            Set
                Me(Me.m_PatientTable.Other_clinic_content_1Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_time_2 As String
            Get
                Return CType(Me(Me.m_PatientTable.Other_clinic_time_2Column),String)
            End Get
            Set
                Me(Me.m_PatientTable.Other_clinic_time_2Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_content_2 As String
            Get
                Return CType(Me(Me.m_PatientTable.Other_clinic_content_2Column),String)
            End Get
            Set
                Me(Me.m_PatientTable.Other_clinic_content_2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Staff_job_1 and Staff_id1 are written separately, as are Staff_job_2 and Staff_id2. A
        ''' pair can therefore be half set, and each half must be null-checked before reading.
        ''' </summary>
        Public Property Staff_job_1 As Integer
            Get
                ' For example, with Staff_job_1 set to 3 and Staff_id1 null, this getter returns 3
                ' while the Staff_id1 getter throws. Code that reads the pair must handle this
                ' half-set case.
                Return CType(Me(Me.m_PatientTable.Staff_job_1Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Staff_job_1Column) = value
            End Set
        End Property
        
        Public Property Staff_id1 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Staff_id1Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Staff_id1Column) = value
            End Set
        End Property
        
        Public Property Staff_job_2 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Staff_job_2Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Staff_job_2Column) = value
            End Set
        End Property
        
        Public Property Staff_id2 As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Staff_id2Column),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Staff_id2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Image_id is only an Integer. This row holds no image data and does not check that the id
        ''' refers to anything.
        ''' </summary>
        Public Property Image_id As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Image_idColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Image_idColumn) = value
            End Set
        End Property
        
        Public Property Reception_date As Date
            Get
                Return CType(Me(Me.m_PatientTable.Reception_dateColumn),Date)
            End Get
            Set
                Me(Me.m_PatientTable.Reception_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Precautions is free text, and this class applies no length or content rule to it.
        ''' </summary>
        Public Property Precautions As String
            Get
                Return CType(Me(Me.m_PatientTable.PrecautionsColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.PrecautionsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Receipt_name is its own column. When it is null, this class does not fall back to
        ''' First_name and Last_name, so a caller that wants that fallback must test
        ''' IsReceipt_nameColumnNull itself.
        ''' </summary>
        Public Property Receipt_name As String
            Get
                Return CType(Me(Me.m_PatientTable.Receipt_nameColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Receipt_nameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Initial_base_id and Base_id are separate columns. Assigning Base_id leaves
        ''' Initial_base_id as it was.
        ''' </summary>
        Public Property Initial_base_id As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Initial_base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Initial_base_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Old_medical_no and Medical_no are plain text, and this class does not compare them or
        ''' check either one for uniqueness.
        ''' </summary>
        Public Property Old_medical_no As String
            Get
                ' Old_medical_no reads like the other String getters: empty text is returned as it
                ' is and only DBNull throws. Writing Medical_no does not copy the previous value
                ' into this column.
                Return CType(Me(Me.m_PatientTable.Old_medical_noColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Old_medical_noColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pregnancy_flag and Pregnancy_detail, like Suckle_flag and Suckle_detail, are written
        ''' independently. Clearing or resetting a flag leaves its detail text untouched.
        ''' </summary>
        Public Property Pregnancy_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Pregnancy_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Pregnancy_flagColumn) = value
            End Set
        End Property
        
        Public Property Pregnancy_detail As String
            Get
                Return CType(Me(Me.m_PatientTable.Pregnancy_detailColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Pregnancy_detailColumn) = value
            End Set
        End Property
        
        Public Property Suckle_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Suckle_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Suckle_flagColumn) = value
            End Set
        End Property
        
        Public Property Suckle_detail As String
            Get
                Return CType(Me(Me.m_PatientTable.Suckle_detailColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Suckle_detailColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Update_flag is a column of its own. Writing Update_date or Update_user_id does not
        ''' change it, and writing it does not change them.
        ''' </summary>
        Public Property Update_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Update_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Update_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Foreigner_flag is not linked to any name, kana or address column, and setting it changes
        ''' no other value.
        ''' </summary>
        Public Property Foreigner_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Foreigner_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Foreigner_flagColumn) = value
            End Set
        End Property
        
        Public Property Monitor_flag As Boolean
            Get
                Return CType(Me(Me.m_PatientTable.Monitor_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_PatientTable.Monitor_flagColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Introduce_kbn_id is read as a plain Integer rather than cast to an enum the way Sex_kbn
        ''' and Call_by_kbn are. No enum rules apply, and any stored number is returned as it
        ''' stands.
        ''' </summary>
        Public Property Introduce_kbn_id As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Introduce_kbn_idColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Introduce_kbn_idColumn) = value
            End Set
        End Property
        
        Public Property Treatment_experience As String
            Get
                Return CType(Me(Me.m_PatientTable.Treatment_experienceColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Treatment_experienceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Season is stored as text rather than as a Date or an enum. Any string is accepted, and
        ''' nothing here checks it against a fixed list.
        ''' </summary>
        Public Property Season As String
            Get
                Return CType(Me(Me.m_PatientTable.SeasonColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.SeasonColumn) = value
            End Set
        End Property
        
        Public Property Cl_dr As String
            Get
                Return CType(Me(Me.m_PatientTable.Cl_drColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Cl_drColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Advertise_id is a plain Integer and is not linked to Introduce_id or Introduce_kbn_id
        ''' here. Each of them is read and cleared on its own.
        ''' </summary>
        Public Property Advertise_id As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Advertise_idColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Advertise_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Extra_path is stored as plain text. This class does not check that the path exists,
        ''' resolve it, or normalize its separators.
        ''' </summary>
        Public Property Extra_path As String
            Get
                Return CType(Me(Me.m_PatientTable.Extra_pathColumn),String)
            End Get
            Set
                Me(Me.m_PatientTable.Extra_pathColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Base_id can be reassigned freely. This class keeps no history of earlier values beyond
        ''' what the DataRow itself holds as its Original version until AcceptChanges.
        ''' </summary>
        Public Property Base_id As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Base_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing in this class fills in the Create and Update columns automatically. They change
        ''' only when a caller assigns them, like any other field.
        ''' </summary>
        Public Property Create_date As Date
            Get
                ' Create_date, like the other Date getters, returns the stored Date with its time
                ' part. Nothing here converts between local and universal time.
                Return CType(Me(Me.m_PatientTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_PatientTable.Create_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Create_user_id and Update_user_id are plain Integers, and no user lookup happens here.
        ''' Create_user_id can be written like any other column.
        ''' </summary>
        Public Property Create_user_id As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date As Date
            Get
                Return CType(Me(Me.m_PatientTable.Update_dateColumn),Date)
            End Get
            Set
                ' Writing Update_date does not touch Update_user_id, so a caller recording an
                ' update should assign both. Wrapping the two writes in one BeginEdit and EndEdit
                ' makes RowChanged fire once for the pair instead of once per write.
                Me(Me.m_PatientTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id As Integer
            Get
                Return CType(Me(Me.m_PatientTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_PatientTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state As FENDAZA.Common.Enums.DataState
            Get
                ' An undefined stored code is returned as an out-of-range DataState value. Nothing
                ' in this row changes Data_state when other columns are written, so it moves only
                ' when a caller sets it.
                Return CType(Me(Me.m_PatientTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                ' Data_state is an ordinary column and is not the DataRow's RowState. Writing it
                ' marks an Unchanged row Modified just as any other write does. RowState tracks
                ' pending changes, whatever value Data_state holds.
                Me(Me.m_PatientTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsPatient_idColumnNull() As Boolean
            ' Each Is...ColumnNull function reads the row's default version. That is the proposed
            ' value while an edit is open and the current value otherwise, so it reflects changes
            ' made since loading, not what the database holds. It is the guard to use before any
            ' getter in this class.
            Return Me.IsNull(Me.m_PatientTable.Patient_idColumn)
        End Function
        
        ''' <summary>
        ''' Only DBNull counts as null. When Medical_no holds empty text this returns False, and the
        ''' getter then returns the empty string. The same test applies to the null function of
        ''' every String column.
        ''' </summary>
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Medical_noColumn)
        End Function
        
        ''' <summary>
        ''' IsNull inspects the stored record directly, so it costs less than reading the getter
        ''' inside a Try block and catching InvalidCastException.
        ''' </summary>
        Public Function IsFirst_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.First_nameColumn)
        End Function
        
        Public Function IsLast_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Last_nameColumn)
        End Function
        
        Public Function IsFirst_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.First_name_kanaColumn)
        End Function
        
        Public Function IsLast_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Last_name_kanaColumn)
        End Function
        
        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Marriage_flagColumn)
        End Function
        
        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Birth_nameColumn)
        End Function
        
        ''' <summary>
        ''' A stored code outside the Sex enum is still a value, so this returns False for it. A
        ''' null test does not check the range.
        ''' </summary>
        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Sex_kbnColumn)
        End Function
        
        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Birth_dateColumn)
        End Function
        
        ''' <summary>
        ''' Typical use is If row.IsAgeColumnNull() Then treat Age as unknown, Else read row.Age.
        ''' This avoids the InvalidCastException that the getter raises on DBNull.
        ''' </summary>
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.AgeColumn)
        End Function
        
        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Home_phoneColumn)
        End Function
        
        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Contactable_home_phone_flagColumn)
        End Function
        
        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Mobile_phoneColumn)
        End Function
        
        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Contactable_mobile_phone_flagColumn)
        End Function
        
        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.FaxColumn)
        End Function
        
        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Contactable_fax_flagColumn)
        End Function
        
        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Call_by_kbnColumn)
        End Function
        
        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Call_by_memoColumn)
        End Function
        
        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Mail_personalColumn)
        End Function
        
        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Mail_personal_allowed_flagColumn)
        End Function
        
        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Mail_mobileColumn)
        End Function
        
        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Mail_mobile_allowed_flagColumn)
        End Function
        
        Public Function IsRegular_mail_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Regular_mail_allowed_flagColumn)
        End Function
        
        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Zip_code_homeColumn)
        End Function
        
        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Address_home1Column)
        End Function
        
        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Address_home2Column)
        End Function
        
        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Dm_home_flagColumn)
        End Function
        
        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Other_nameColumn)
        End Function
        
        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Zip_code_otherColumn)
        End Function
        
        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Address_other1Column)
        End Function
        
        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Address_other2Column)
        End Function
        
        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Dm_other_flagColumn)
        End Function
        
        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.First_visit_dateColumn)
        End Function
        
        Public Function IsOccupation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Occupation_idColumn)
        End Function
        
        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Death_flagColumn)
        End Function
        
        ''' <summary>
        ''' Death_flag and Death_date are independent, so a reader looking for a recorded death date
        ''' must call this even when the flag reads True.
        ''' </summary>
        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Death_dateColumn)
        End Function
        
        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Point_member_flagColumn)
        End Function
        
        Public Function IsIntroduce_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Introduce_idColumn)
        End Function
        
        ''' <summary>
        ''' A stored 0 counts as present here, so a slot holding 0 is not treated as empty by this
        ''' test.
        ''' </summary>
        Public Function IsSpecial_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Special_id1Column)
        End Function
        
        Public Function IsSpecial_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Special_id2Column)
        End Function
        
        Public Function IsSpecial_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Special_id3Column)
        End Function
        
        ''' <summary>
        ''' A Height of 0 makes this return False. Only a column cleared to DBNull makes it return
        ''' True.
        ''' </summary>
        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.HeightColumn)
        End Function
        
        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.WeightColumn)
        End Function
        
        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Blood_rhway_kbnColumn)
        End Function
        
        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Blood_abway_kbnColumn)
        End Function
        
        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Smoking_flagColumn)
        End Function
        
        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Smoking_detailColumn)
        End Function
        
        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Drinking_flagColumn)
        End Function
        
        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Drinking_detailColumn)
        End Function
        
        Public Function IsInfection_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Infection_id1Column)
        End Function
        
        Public Function IsInfection_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Infection_id2Column)
        End Function
        
        Public Function IsInfection_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Infection_id3Column)
        End Function
        
        Public Function IsAllergy_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Allergy_id1Column)
        End Function
        
        Public Function IsAllergy_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Allergy_id2Column)
        End Function
        
        Public Function IsAllergy_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Allergy_id3Column)
        End Function
        
        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Infection_remarksColumn)
        End Function
        
        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Medical_historyColumn)
        End Function
        
        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Other_clinic_time_1Column)
        End Function
        
        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Other_clinic_content_1Column)
        End Function
        
        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Other_clinic_time_2Column)
        End Function
        
        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Other_clinic_content_2Column)
        End Function
        
        Public Function IsStaff_job_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Staff_job_1Column)
        End Function
        
        Public Function IsStaff_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Staff_id1Column)
        End Function
        
        Public Function IsStaff_job_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Staff_job_2Column)
        End Function
        
        Public Function IsStaff_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Staff_id2Column)
        End Function
        
        Public Function IsImage_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Image_idColumn)
        End Function
        
        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Reception_dateColumn)
        End Function
        
        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.PrecautionsColumn)
        End Function
        
        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Receipt_nameColumn)
        End Function
        
        Public Function IsInitial_base_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Initial_base_idColumn)
        End Function
        
        Public Function IsOld_medical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Old_medical_noColumn)
        End Function
        
        Public Function IsPregnancy_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Pregnancy_flagColumn)
        End Function
        
        Public Function IsPregnancy_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Pregnancy_detailColumn)
        End Function
        
        Public Function IsSuckle_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Suckle_flagColumn)
        End Function
        
        Public Function IsSuckle_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Suckle_detailColumn)
        End Function
        
        Public Function IsUpdate_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Update_flagColumn)
        End Function
        
        Public Function IsForeigner_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Foreigner_flagColumn)
        End Function
        
        Public Function IsMonitor_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Monitor_flagColumn)
        End Function
        
        Public Function IsIntroduce_kbn_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Introduce_kbn_idColumn)
        End Function
        
        Public Function IsTreatment_experienceColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Treatment_experienceColumn)
        End Function
        
        Public Function IsSeasonColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.SeasonColumn)
        End Function
        
        Public Function IsCl_drColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Cl_drColumn)
        End Function
        
        Public Function IsAdvertise_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Advertise_idColumn)
        End Function
        
        Public Function IsExtra_pathColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Extra_pathColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Update_user_idColumn)
        End Function
        
        ''' <summary>
        ''' Like the getters, this reads the row's default version, which a Deleted row no longer
        ''' has. On a row in the Deleted state the test therefore throws instead of returning True.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_PatientTable.Data_stateColumn)
        End Function
        
        Public Sub SetPatient_idColumnNull()
            ' The Set...ColumnNull methods are the only way to empty the Integer, Boolean, Date,
            ' Decimal and enum columns, because those setters take a value type and cannot be
            ' given an empty value. Convert.DBNull is the same object as DBNull.Value. If the
            ' column is defined not to allow nulls, ADO.NET raises NoNullAllowedException for this
            ' write.
            Me(Me.m_PatientTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Setting Medical_no to empty text is not the same as this call. After this call
        ''' IsMedical_noColumnNull returns True and the getter throws, whereas empty text stays
        ''' readable.
        ''' </summary>
        Public Sub SetMedical_noColumnNull()
            Me(Me.m_PatientTable.Medical_noColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Inside BeginEdit the cleared value is only proposed: CancelEdit restores the previous
        ''' text and EndEdit commits the change. The same applies to every Set...ColumnNull method.
        ''' </summary>
        Public Sub SetFirst_nameColumnNull()
            Me(Me.m_PatientTable.First_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLast_nameColumnNull()
            Me(Me.m_PatientTable.Last_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetFirst_name_kanaColumnNull()
            Me(Me.m_PatientTable.First_name_kanaColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLast_name_kanaColumnNull()
            Me(Me.m_PatientTable.Last_name_kanaColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMarriage_flagColumnNull()
            Me(Me.m_PatientTable.Marriage_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBirth_nameColumnNull()
            Me(Me.m_PatientTable.Birth_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSex_kbnColumnNull()
            Me(Me.m_PatientTable.Sex_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBirth_dateColumnNull()
            Me(Me.m_PatientTable.Birth_dateColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Age leaves Birth_date as it was, so after this call Age throws while Birth_date
        ''' may still return a value.
        ''' </summary>
        Public Sub SetAgeColumnNull()
            Me(Me.m_PatientTable.AgeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHome_phoneColumnNull()
            Me(Me.m_PatientTable.Home_phoneColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(Me.m_PatientTable.Contactable_home_phone_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMobile_phoneColumnNull()
            Me(Me.m_PatientTable.Mobile_phoneColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(Me.m_PatientTable.Contactable_mobile_phone_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetFaxColumnNull()
            Me(Me.m_PatientTable.FaxColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_fax_flagColumnNull()
            Me(Me.m_PatientTable.Contactable_fax_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCall_by_kbnColumnNull()
            Me(Me.m_PatientTable.Call_by_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCall_by_memoColumnNull()
            Me(Me.m_PatientTable.Call_by_memoColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_personalColumnNull()
            Me(Me.m_PatientTable.Mail_personalColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(Me.m_PatientTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_mobileColumnNull()
            Me(Me.m_PatientTable.Mail_mobileColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(Me.m_PatientTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetRegular_mail_allowed_flagColumnNull()
            Me(Me.m_PatientTable.Regular_mail_allowed_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetZip_code_homeColumnNull()
            Me(Me.m_PatientTable.Zip_code_homeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_home1ColumnNull()
            Me(Me.m_PatientTable.Address_home1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_home2ColumnNull()
            Me(Me.m_PatientTable.Address_home2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDm_home_flagColumnNull()
            Me(Me.m_PatientTable.Dm_home_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_nameColumnNull()
            Me(Me.m_PatientTable.Other_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetZip_code_otherColumnNull()
            Me(Me.m_PatientTable.Zip_code_otherColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_other1ColumnNull()
            Me(Me.m_PatientTable.Address_other1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_other2ColumnNull()
            Me(Me.m_PatientTable.Address_other2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDm_other_flagColumnNull()
            Me(Me.m_PatientTable.Dm_other_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetFirst_visit_dateColumnNull()
            Me(Me.m_PatientTable.First_visit_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOccupation_idColumnNull()
            Me(Me.m_PatientTable.Occupation_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDeath_flagColumnNull()
            Me(Me.m_PatientTable.Death_flagColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Death_date does not clear Death_flag, so the flag can still read True
        ''' afterwards.
        ''' </summary>
        Public Sub SetDeath_dateColumnNull()
            Me(Me.m_PatientTable.Death_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_member_flagColumnNull()
            Me(Me.m_PatientTable.Point_member_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetIntroduce_idColumnNull()
            Me(Me.m_PatientTable.Introduce_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_id1ColumnNull()
            Me(Me.m_PatientTable.Special_id1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_id2ColumnNull()
            Me(Me.m_PatientTable.Special_id2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_id3ColumnNull()
            Me(Me.m_PatientTable.Special_id3Column) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' On a row loaded from the database, the earlier Height stays available as the Original
        ''' version until AcceptChanges, so RejectChanges can undo this clear.
        ''' </summary>
        Public Sub SetHeightColumnNull()
            Me(Me.m_PatientTable.HeightColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetWeightColumnNull()
            Me(Me.m_PatientTable.WeightColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(Me.m_PatientTable.Blood_rhway_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBlood_abway_kbnColumnNull()
            Me(Me.m_PatientTable.Blood_abway_kbnColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Smoking_flag leaves Smoking_detail in place. Call SetSmoking_detailColumnNull
        ''' as well to empty both.
        ''' </summary>
        Public Sub SetSmoking_flagColumnNull()
            Me(Me.m_PatientTable.Smoking_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSmoking_detailColumnNull()
            Me(Me.m_PatientTable.Smoking_detailColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDrinking_flagColumnNull()
            Me(Me.m_PatientTable.Drinking_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDrinking_detailColumnNull()
            Me(Me.m_PatientTable.Drinking_detailColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_id1ColumnNull()
            Me(Me.m_PatientTable.Infection_id1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_id2ColumnNull()
            Me(Me.m_PatientTable.Infection_id2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_id3ColumnNull()
            Me(Me.m_PatientTable.Infection_id3Column) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing slot 1 does not shift Allergy_id2 or Allergy_id3 down, so the gap stays where
        ''' it was made.
        ''' </summary>
        Public Sub SetAllergy_id1ColumnNull()
            Me(Me.m_PatientTable.Allergy_id1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_id2ColumnNull()
            Me(Me.m_PatientTable.Allergy_id2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_id3ColumnNull()
            Me(Me.m_PatientTable.Allergy_id3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_remarksColumnNull()
            Me(Me.m_PatientTable.Infection_remarksColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_historyColumnNull()
            Me(Me.m_PatientTable.Medical_historyColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(Me.m_PatientTable.Other_clinic_time_1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(Me.m_PatientTable.Other_clinic_content_1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(Me.m_PatientTable.Other_clinic_time_2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(Me.m_PatientTable.Other_clinic_content_2Column) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Staff_job_1 leaves Staff_id1 set, so both must be cleared to empty the pair.
        ''' </summary>
        Public Sub SetStaff_job_1ColumnNull()
            Me(Me.m_PatientTable.Staff_job_1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_id1ColumnNull()
            Me(Me.m_PatientTable.Staff_id1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_job_2ColumnNull()
            Me(Me.m_PatientTable.Staff_job_2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_id2ColumnNull()
            Me(Me.m_PatientTable.Staff_id2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetImage_idColumnNull()
            Me(Me.m_PatientTable.Image_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetReception_dateColumnNull()
            Me(Me.m_PatientTable.Reception_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPrecautionsColumnNull()
            Me(Me.m_PatientTable.PrecautionsColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetReceipt_nameColumnNull()
            Me(Me.m_PatientTable.Receipt_nameColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing Initial_base_id does not touch Base_id, and SetBase_idColumnNull likewise
        ''' leaves Initial_base_id alone.
        ''' </summary>
        Public Sub SetInitial_base_idColumnNull()
            Me(Me.m_PatientTable.Initial_base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOld_medical_noColumnNull()
            Me(Me.m_PatientTable.Old_medical_noColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPregnancy_flagColumnNull()
            Me(Me.m_PatientTable.Pregnancy_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPregnancy_detailColumnNull()
            Me(Me.m_PatientTable.Pregnancy_detailColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSuckle_flagColumnNull()
            Me(Me.m_PatientTable.Suckle_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSuckle_detailColumnNull()
            Me(Me.m_PatientTable.Suckle_detailColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_flagColumnNull()
            Me(Me.m_PatientTable.Update_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetForeigner_flagColumnNull()
            Me(Me.m_PatientTable.Foreigner_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMonitor_flagColumnNull()
            Me(Me.m_PatientTable.Monitor_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetIntroduce_kbn_idColumnNull()
            Me(Me.m_PatientTable.Introduce_kbn_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTreatment_experienceColumnNull()
            Me(Me.m_PatientTable.Treatment_experienceColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSeasonColumnNull()
            Me(Me.m_PatientTable.SeasonColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCl_drColumnNull()
            Me(Me.m_PatientTable.Cl_drColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAdvertise_idColumnNull()
            Me(Me.m_PatientTable.Advertise_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetExtra_pathColumnNull()
            Me(Me.m_PatientTable.Extra_pathColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_PatientTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_PatientTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_PatientTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_PatientTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_PatientTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After this call, reading Data_state throws, so code that branches on it must call
        ''' IsData_stateColumnNull first. The row's RowState still moves to Modified, as with any
        ''' other write to an Unchanged row.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_PatientTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
