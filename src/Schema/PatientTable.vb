Namespace Schema
''' <summary>
''' The attribute makes the debugger step over every member of this class, so breakpoints set inside
''' it are still hit but stepping from a caller goes straight past these members.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class PatientTable
    Inherits Global.System.Data.DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' Every column field below belongs to this instance and points at the column its own
    ''' InitClass or InitVars call assigned. Creating or cloning another table leaves them alone.
    ''' </summary>
    Private m_Patient_idColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Like Patient_id above it, this field is assigned by InitClass when the parameterless
    ''' constructor runs, and again by InitVars whenever that is called. A table made with the copy
    ''' constructor leaves this field and every other column field Nothing until InitVars is called
    ''' on it.
    ''' </summary>
    Private m_Medical_noColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' First_name and Last_name are String columns at ItemArray positions 2 and 3, and both accept
    ''' DBNull. InitClass sets no MaxLength on them, so no length limit applies at the table level.
    ''' </summary>
    Private m_First_nameColumn As Global.System.Data.DataColumn
    Private m_Last_nameColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' The two kana columns sit at positions 4 and 5, right after the plain name columns. Like
    ''' those, they are String columns that accept DBNull.
    ''' </summary>
    Private m_First_name_kanaColumn As Global.System.Data.DataColumn
    Private m_Last_name_kanaColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Marriage_flag is a Boolean column that accepts DBNull, so a row can hold True, False or no
    ''' value at all. Every other Boolean flag column in this table follows the same three-state
    ''' rule.
    ''' </summary>
    Private m_Marriage_flagColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Birth_name is a String column at position 7, kept apart from First_name and Last_name.
    ''' </summary>
    Private m_Birth_nameColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Sex_kbn holds an enum value rather than a plain number, at position 8.
    ''' </summary>
    Private m_Sex_kbnColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Birth_date is a Date column, so a value can carry a time of day as well. Nothing in this
    ''' table trims it to the date part.
    ''' </summary>
    Private m_Birth_dateColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Age sits at position 10 and accepts DBNull, just as Birth_date does.
    ''' </summary>
    Private m_AgeColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' From Home_phone to Contactable_fax_flag, each String contact value is followed directly by
    ''' its own Boolean flag column, for example Home_phone at position 11 and
    ''' Contactable_home_phone_flag at 12. The table does not check a flag against its value, so a
    ''' flag may be True while the number is DBNull.
    ''' </summary>
    Private m_Home_phoneColumn As Global.System.Data.DataColumn
    Private m_Contactable_home_phone_flagColumn As Global.System.Data.DataColumn
    Private m_Mobile_phoneColumn As Global.System.Data.DataColumn
    Private m_Contactable_mobile_phone_flagColumn As Global.System.Data.DataColumn
    Private m_FaxColumn As Global.System.Data.DataColumn
    Private m_Contactable_fax_flagColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Call_by_kbn holds an enum value, and Call_by_memo beside it is free text. Each accepts
    ''' DBNull independently of the other.
    ''' </summary>
    Private m_Call_by_kbnColumn As Global.System.Data.DataColumn
    Private m_Call_by_memoColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' The mail columns alternate value and flag: Mail_personal at 19, its flag at 20, Mail_mobile
    ''' at 21 and its flag at 22. Regular_mail_allowed_flag at 23 has no value column of its own.
    ''' </summary>
    Private m_Mail_personalColumn As Global.System.Data.DataColumn
    Private m_Mail_personal_allowed_flagColumn As Global.System.Data.DataColumn
    Private m_Mail_mobileColumn As Global.System.Data.DataColumn
    Private m_Mail_mobile_allowed_flagColumn As Global.System.Data.DataColumn
    Private m_Regular_mail_allowed_flagColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' The home address block runs from position 24 to 27: zip code, two address lines and
    ''' Dm_home_flag. The other-address block from 28 to 32 repeats that layout with Other_name in
    ''' front.
    ''' </summary>
    Private m_Zip_code_homeColumn As Global.System.Data.DataColumn
    Private m_Address_home1Column As Global.System.Data.DataColumn
    Private m_Address_home2Column As Global.System.Data.DataColumn
    Private m_Dm_home_flagColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Other_name begins the second address block. Its zip code and address lines are separate
    ''' columns from the home ones, so both blocks can be filled in the same row.
    ''' </summary>
    Private m_Other_nameColumn As Global.System.Data.DataColumn
    Private m_Zip_code_otherColumn As Global.System.Data.DataColumn
    Private m_Address_other1Column As Global.System.Data.DataColumn
    Private m_Address_other2Column As Global.System.Data.DataColumn
    Private m_Dm_other_flagColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' First_visit_date is a Date column that accepts DBNull, unlike Reception_date further down,
    ''' which is required.
    ''' </summary>
    Private m_First_visit_dateColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Occupation_id at position 34 is an Integer column, and the table checks no range or
    ''' reference for it.
    ''' </summary>
    Private m_Occupation_idColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Death_flag and Death_date are independent columns, and the table lets either be set without
    ''' the other.
    ''' </summary>
    Private m_Death_flagColumn As Global.System.Data.DataColumn
    Private m_Death_dateColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Point_member_flag at position 37 is a nullable Boolean.
    ''' </summary>
    Private m_Point_member_flagColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Introduce_id at position 38 and Introduce_kbn_id at 79 are two different Integer columns.
    ''' </summary>
    Private m_Introduce_idColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' The three Special_id columns are Integer columns at positions 39 to 41. Each accepts DBNull
    ''' on its own, so a row can fill the first and third and leave the second empty.
    ''' </summary>
    Private m_Special_id1Column As Global.System.Data.DataColumn
    Private m_Special_id2Column As Global.System.Data.DataColumn
    Private m_Special_id3Column As Global.System.Data.DataColumn
    ''' <summary>
    ''' Height and Weight, at positions 42 and 43, are Decimal columns that accept DBNull.
    ''' </summary>
    Private m_HeightColumn As Global.System.Data.DataColumn
    Private m_WeightColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Both blood columns hold enum values, Blood_rhway_kbn at 44 and Blood_abway_kbn at 45, and
    ''' each accepts DBNull.
    ''' </summary>
    Private m_Blood_rhway_kbnColumn As Global.System.Data.DataColumn
    Private m_Blood_abway_kbnColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Smoking and drinking each pair a Boolean flag with a String detail column that follows it.
    ''' The table does not require a detail when the flag is True.
    ''' </summary>
    Private m_Smoking_flagColumn As Global.System.Data.DataColumn
    Private m_Smoking_detailColumn As Global.System.Data.DataColumn
    Private m_Drinking_flagColumn As Global.System.Data.DataColumn
    Private m_Drinking_detailColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Infection_id1 to Infection_id3 sit at positions 50 to 52, and Allergy_id1 to Allergy_id3 at
    ''' 53 to 55. All six are Integer columns that accept DBNull, and no uniqueness rule spans the
    ''' three slots of a group, so one value may appear twice.
    ''' </summary>
    Private m_Infection_id1Column As Global.System.Data.DataColumn
    Private m_Infection_id2Column As Global.System.Data.DataColumn
    Private m_Infection_id3Column As Global.System.Data.DataColumn
    Private m_Allergy_id1Column As Global.System.Data.DataColumn
    Private m_Allergy_id2Column As Global.System.Data.DataColumn
    Private m_Allergy_id3Column As Global.System.Data.DataColumn
    ''' <summary>
    ''' Infection_remarks at 56 and Medical_history at 57 are free-text String columns.
    ''' </summary>
    Private m_Infection_remarksColumn As Global.System.Data.DataColumn
    Private m_Medical_historyColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' The other-clinic columns interleave time and content: time_1 at 58, content_1 at 59, time_2
    ''' at 60 and content_2 at 61. All four are String.
    ''' </summary>
    Private m_Other_clinic_time_1Column As Global.System.Data.DataColumn
    Private m_Other_clinic_content_1Column As Global.System.Data.DataColumn
    Private m_Other_clinic_time_2Column As Global.System.Data.DataColumn
    Private m_Other_clinic_content_2Column As Global.System.Data.DataColumn
    ''' <summary>
    ''' Staff job and staff id alternate in the same way across positions 62 to 65. All four are
    ''' Integer columns that accept DBNull.
    ''' </summary>
    Private m_Staff_job_1Column As Global.System.Data.DataColumn
    Private m_Staff_id1Column As Global.System.Data.DataColumn
    Private m_Staff_job_2Column As Global.System.Data.DataColumn
    Private m_Staff_id2Column As Global.System.Data.DataColumn
    ''' <summary>
    ''' Image_id at position 66 is an Integer column.
    ''' </summary>
    Private m_Image_idColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Reception_date, at position 67, is the first required column after Patient_id.
    ''' </summary>
    Private m_Reception_dateColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Precautions at 68 and Receipt_name at 69 are String columns.
    ''' </summary>
    Private m_PrecautionsColumn As Global.System.Data.DataColumn
    Private m_Receipt_nameColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Initial_base_id, at position 70, rejects DBNull. A row therefore cannot be added with it
    ''' unset while constraints are enforced.
    ''' </summary>
    Private m_Initial_base_idColumn As Global.System.Data.DataColumn
    Private m_Old_medical_noColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' The pregnancy and suckle columns each pair a Boolean flag with a String detail, at positions
    ''' 72 to 75.
    ''' </summary>
    Private m_Pregnancy_flagColumn As Global.System.Data.DataColumn
    Private m_Pregnancy_detailColumn As Global.System.Data.DataColumn
    Private m_Suckle_flagColumn As Global.System.Data.DataColumn
    Private m_Suckle_detailColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Update_flag is a nullable Boolean at position 76. This table does not tie it to Update_date
    ''' or Update_user_id in any way it enforces.
    ''' </summary>
    Private m_Update_flagColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Foreigner_flag at 77 and Monitor_flag at 78 are nullable Booleans.
    ''' </summary>
    Private m_Foreigner_flagColumn As Global.System.Data.DataColumn
    Private m_Monitor_flagColumn As Global.System.Data.DataColumn
    Private m_Introduce_kbn_idColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Treatment_experience at position 80 is a String column.
    ''' </summary>
    Private m_Treatment_experienceColumn As Global.System.Data.DataColumn
    Private m_SeasonColumn As Global.System.Data.DataColumn
    Private m_Cl_drColumn As Global.System.Data.DataColumn
    Private m_Advertise_idColumn As Global.System.Data.DataColumn
    Private m_Extra_pathColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Base_id, at position 85, accepts DBNull even though Initial_base_id is required.
    ''' </summary>
    Private m_Base_idColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' The four audit columns occupy positions 86 to 89, and each one rejects DBNull.
    ''' </summary>
    Private m_Create_dateColumn As Global.System.Data.DataColumn
    Private m_Create_user_idColumn As Global.System.Data.DataColumn
    Private m_Update_dateColumn As Global.System.Data.DataColumn
    Private m_Update_user_idColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Data_state at position 90 is the last of 91 columns, so a full ItemArray for this table has
    ''' 91 entries.
    ''' </summary>
    Private m_Data_stateColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Builds the full column set through InitClass. CreateInstance also uses this constructor, so
    ''' base Clone gets its copy from here.
    ''' </summary>
    Friend Sub New()
        ' The table name given here is the one InitVars and serialization see. Renaming it changes
        ' the name a containing DataSet uses for this table.
        MyBase.New("PatientTable")
        ' InitClass assigns the column fields to this instance's new columns.
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies settings from another table. It creates no columns and does not call InitClass or
    ''' InitVars, so the column fields stay Nothing. The argument must
    ''' belong to a DataSet, because table.DataSet is read below without a Nothing check.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        ' The argument is dereferenced here before anything else, so passing Nothing fails at this
        ' line. The new table takes only the name from it, not its columns or rows.
        MyBase.New(table.TableName)
        ' Copies case sensitivity only when the source table overrides its DataSet. This table
        ' then keeps following the DataSet value in the common case where the two match.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            ' The assignment runs only on a mismatch, for example a table with CaseSensitive True
            ' inside a DataSet whose value is False.
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by culture name rather than by reference. Two CultureInfo objects
        ' for the same culture therefore count as equal, and the locale stays inherited.
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            ' Example: a source table with locale en-GB inside a DataSet using en-US compares
            ' "en-GB" with "en-US", finds them different and copies the table's locale.
            Me.Locale = table.Locale
        End If
        ' Same rule as above: an explicit namespace is copied only when it differs from the
        ' DataSet's.
        If (table.Namespace <> table.DataSet.Namespace) Then
            ' Example: a table namespace of ns1 inside a DataSet whose namespace is ns2 is copied,
            ' while equal strings leave the new table on its default.
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, since none of
        ' them is inherited from a DataSet.
        Me.Prefix = table.Prefix
        ' MinimumCapacity only presizes row storage, so copying it brings over none of the
        ' source's rows.
        Me.MinimumCapacity = table.MinimumCapacity
        ' The display expression is copied as text. This constructor creates no columns, so any
        ' column names in it can only refer to columns added later.
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from designers and property grids so the count does not appear as an editable table
    ''' property.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            ' The count includes rows marked Deleted that have not yet been accepted, because
            ' ADO.NET keeps them in Rows until AcceptChanges.
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Indexes by position in Rows. An index outside 0 to Count - 1 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As PatientRow
        Get
            ' The cast holds for rows built by this table, because NewRowFromBuilder always
            ' returns a PatientRow.
            Return CType(Me.Rows(index), PatientRow)
        End Get
    End Property

    ''' <summary>
    ''' The column properties below return this instance's column fields.
    ''' </summary>
    Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
        Get
            ' On a table built by New(table), this returns Nothing until InitVars runs, because
            ' that constructor never assigns the field. On a table built by the parameterless
            ' constructor, it is the Integer column at position 0 that rejects DBNull.
            Return m_Patient_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Medical_no is a String column at position 1 that accepts DBNull. It is not marked Unique, so
    ''' two rows may hold the same number.
    ''' </summary>
    Friend ReadOnly Property Medical_noColumn() As Global.System.Data.DataColumn
        Get
            Return m_Medical_noColumn
        End Get
    End Property

    ''' <summary>
    ''' Like every property here, this reads the field without any check. Code that uses the result
    ''' on a table whose InitVars has not run gets Nothing and fails at its own dereference.
    ''' </summary>
    Friend ReadOnly Property First_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_First_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Last_name column, a String at position 3.
    ''' </summary>
    Friend ReadOnly Property Last_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Last_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String column at position 4, which accepts DBNull like the plain first name.
    ''' </summary>
    Friend ReadOnly Property First_name_kanaColumn() As Global.System.Data.DataColumn
        Get
            Return m_First_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Last_name_kanaColumn() As Global.System.Data.DataColumn
        Get
            Return m_Last_name_kanaColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Boolean column at position 6, whose row value can be True, False or DBNull.
    ''' </summary>
    Friend ReadOnly Property Marriage_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Marriage_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Birth_name column, a String at position 7.
    ''' </summary>
    Friend ReadOnly Property Birth_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Birth_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the column at position 8 whose DataType is an enum type. Code that inspects values
    ''' through this column's DataType sees that enum rather than Integer.
    ''' </summary>
    Friend ReadOnly Property Sex_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Sex_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Date column at position 9, which accepts DBNull.
    ''' </summary>
    Friend ReadOnly Property Birth_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Birth_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Integer column at position 10. DBNull is allowed, so code reading it must handle
    ''' the no-value case.
    ''' </summary>
    Friend ReadOnly Property AgeColumn() As Global.System.Data.DataColumn
        Get
            Return m_AgeColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String column at position 11, whose Boolean flag is the next column, at 12.
    ''' </summary>
    Friend ReadOnly Property Home_phoneColumn() As Global.System.Data.DataColumn
        Get
            Return m_Home_phoneColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Boolean flag at position 12, which belongs to the home phone at 11.
    ''' </summary>
    Friend ReadOnly Property Contactable_home_phone_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Contactable_home_phone_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Mobile_phone at position 13, whose flag follows at 14.
    ''' </summary>
    Friend ReadOnly Property Mobile_phoneColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mobile_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_mobile_phone_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Contactable_mobile_phone_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Fax at position 15, whose flag follows at 16.
    ''' </summary>
    Friend ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
        Get
            Return m_FaxColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_fax_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Contactable_fax_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the enum-typed column at position 17. The free-text Call_by_memo follows it at 18.
    ''' </summary>
    Friend ReadOnly Property Call_by_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Call_by_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Call_by_memoColumn() As Global.System.Data.DataColumn
        Get
            Return m_Call_by_memoColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String column at position 19. The flag after it, at 20, is a separate column.
    ''' </summary>
    Friend ReadOnly Property Mail_personalColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mail_personalColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Boolean flag at position 20 for Mail_personal at 19.
    ''' </summary>
    Friend ReadOnly Property Mail_personal_allowed_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mail_personal_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobileColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mail_mobileColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Boolean flag at position 22 for Mail_mobile at 21.
    ''' </summary>
    Friend ReadOnly Property Mail_mobile_allowed_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mail_mobile_allowed_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Boolean column at position 23, which has no value column paired before it.
    ''' </summary>
    Friend ReadOnly Property Regular_mail_allowed_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Regular_mail_allowed_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String column at position 24, the first of the four home address columns.
    ''' </summary>
    Friend ReadOnly Property Zip_code_homeColumn() As Global.System.Data.DataColumn
        Get
            Return m_Zip_code_homeColumn
        End Get
    End Property

    Friend ReadOnly Property Address_home1Column() As Global.System.Data.DataColumn
        Get
            Return m_Address_home1Column
        End Get
    End Property

    Friend ReadOnly Property Address_home2Column() As Global.System.Data.DataColumn
        Get
            Return m_Address_home2Column
        End Get
    End Property

    ''' <summary>
    ''' Returns the Boolean column at position 27, which closes the home address block.
    ''' </summary>
    Friend ReadOnly Property Dm_home_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Dm_home_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String column at position 28, which opens the other-address block.
    ''' </summary>
    Friend ReadOnly Property Other_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Other_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_otherColumn() As Global.System.Data.DataColumn
        Get
            Return m_Zip_code_otherColumn
        End Get
    End Property

    Friend ReadOnly Property Address_other1Column() As Global.System.Data.DataColumn
        Get
            Return m_Address_other1Column
        End Get
    End Property

    Friend ReadOnly Property Address_other2Column() As Global.System.Data.DataColumn
        Get
            Return m_Address_other2Column
        End Get
    End Property

    ''' <summary>
    ''' Returns the Boolean column at position 32, which closes the other-address block.
    ''' </summary>
    Friend ReadOnly Property Dm_other_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Dm_other_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns First_visit_date, a Date column at position 33 that accepts DBNull.
    ''' </summary>
    Friend ReadOnly Property First_visit_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_First_visit_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Occupation_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Occupation_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Death_flag at position 35. The table does not tie it to Death_date at 36.
    ''' </summary>
    Friend ReadOnly Property Death_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Death_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Date column at position 36, which allows DBNull whatever Death_flag holds.
    ''' </summary>
    Friend ReadOnly Property Death_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Death_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Point_member_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Point_member_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Introduce_id, an Integer column at position 38, distinct from Introduce_kbn_id at
    ''' position 79.
    ''' </summary>
    Friend ReadOnly Property Introduce_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Introduce_idColumn
        End Get
    End Property

    Friend ReadOnly Property Special_id1Column() As Global.System.Data.DataColumn
        Get
            Return m_Special_id1Column
        End Get
    End Property

    ''' <summary>
    ''' Returns Special_id2 at position 40.
    ''' </summary>
    Friend ReadOnly Property Special_id2Column() As Global.System.Data.DataColumn
        Get
            Return m_Special_id2Column
        End Get
    End Property

    Friend ReadOnly Property Special_id3Column() As Global.System.Data.DataColumn
        Get
            Return m_Special_id3Column
        End Get
    End Property

    ''' <summary>
    ''' Returns Height at position 42, which holds Decimal values.
    ''' </summary>
    Friend ReadOnly Property HeightColumn() As Global.System.Data.DataColumn
        Get
            Return m_HeightColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Weight at position 43, a Decimal column like Height.
    ''' </summary>
    Friend ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
        Get
            Return m_WeightColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the enum-typed column at position 44.
    ''' </summary>
    Friend ReadOnly Property Blood_rhway_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Blood_rhway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Blood_abway_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Blood_abway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Smoking_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Smoking_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String detail at position 47 for the Boolean Smoking_flag at 46.
    ''' </summary>
    Friend ReadOnly Property Smoking_detailColumn() As Global.System.Data.DataColumn
        Get
            Return m_Smoking_detailColumn
        End Get
    End Property

    Friend ReadOnly Property Drinking_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Drinking_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String detail at position 49 for Drinking_flag at 48.
    ''' </summary>
    Friend ReadOnly Property Drinking_detailColumn() As Global.System.Data.DataColumn
        Get
            Return m_Drinking_detailColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the first of the three Infection_id columns, at position 50.
    ''' </summary>
    Friend ReadOnly Property Infection_id1Column() As Global.System.Data.DataColumn
        Get
            Return m_Infection_id1Column
        End Get
    End Property

    Friend ReadOnly Property Infection_id2Column() As Global.System.Data.DataColumn
        Get
            Return m_Infection_id2Column
        End Get
    End Property

    Friend ReadOnly Property Infection_id3Column() As Global.System.Data.DataColumn
        Get
            Return m_Infection_id3Column
        End Get
    End Property

    ''' <summary>
    ''' Returns the first of the three Allergy_id columns, at position 53.
    ''' </summary>
    Friend ReadOnly Property Allergy_id1Column() As Global.System.Data.DataColumn
        Get
            Return m_Allergy_id1Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_id2Column() As Global.System.Data.DataColumn
        Get
            Return m_Allergy_id2Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_id3Column() As Global.System.Data.DataColumn
        Get
            Return m_Allergy_id3Column
        End Get
    End Property

    ''' <summary>
    ''' Returns Infection_remarks, a String column at position 56 that follows the six id columns.
    ''' </summary>
    Friend ReadOnly Property Infection_remarksColumn() As Global.System.Data.DataColumn
        Get
            Return m_Infection_remarksColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Medical_history, a String column at position 57.
    ''' </summary>
    Friend ReadOnly Property Medical_historyColumn() As Global.System.Data.DataColumn
        Get
            Return m_Medical_historyColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String column at position 58. Because it is a String, it takes any text, not
    ''' only times.
    ''' </summary>
    Friend ReadOnly Property Other_clinic_time_1Column() As Global.System.Data.DataColumn
        Get
            Return m_Other_clinic_time_1Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_1Column() As Global.System.Data.DataColumn
        Get
            Return m_Other_clinic_content_1Column
        End Get
    End Property

    ''' <summary>
    ''' Returns the String column at position 60, the second other-clinic time.
    ''' </summary>
    Friend ReadOnly Property Other_clinic_time_2Column() As Global.System.Data.DataColumn
        Get
            Return m_Other_clinic_time_2Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_2Column() As Global.System.Data.DataColumn
        Get
            Return m_Other_clinic_content_2Column
        End Get
    End Property

    ''' <summary>
    ''' Returns Staff_job_1, an Integer column at position 62 paired with Staff_id1 at 63.
    ''' </summary>
    Friend ReadOnly Property Staff_job_1Column() As Global.System.Data.DataColumn
        Get
            Return m_Staff_job_1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_id1Column() As Global.System.Data.DataColumn
        Get
            Return m_Staff_id1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_2Column() As Global.System.Data.DataColumn
        Get
            Return m_Staff_job_2Column
        End Get
    End Property

    ''' <summary>
    ''' Returns the Integer column at position 65, the second staff id.
    ''' </summary>
    Friend ReadOnly Property Staff_id2Column() As Global.System.Data.DataColumn
        Get
            Return m_Staff_id2Column
        End Get
    End Property

    ''' <summary>
    ''' Returns Image_id, an Integer at position 66 that accepts DBNull.
    ''' </summary>
    Friend ReadOnly Property Image_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Image_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the required Date column at position 67. A new row holds DBNull here until a value
    ''' is assigned.
    ''' </summary>
    Friend ReadOnly Property Reception_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Reception_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Precautions, a String at position 68.
    ''' </summary>
    Friend ReadOnly Property PrecautionsColumn() As Global.System.Data.DataColumn
        Get
            Return m_PrecautionsColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Receipt_name, a String at position 69.
    ''' </summary>
    Friend ReadOnly Property Receipt_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Receipt_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the required Integer column at position 70.
    ''' </summary>
    Friend ReadOnly Property Initial_base_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Initial_base_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Old_medical_no, a String at position 71 that is separate from Medical_no at position
    ''' 1.
    ''' </summary>
    Friend ReadOnly Property Old_medical_noColumn() As Global.System.Data.DataColumn
        Get
            Return m_Old_medical_noColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Pregnancy_flag, a Boolean at position 72.
    ''' </summary>
    Friend ReadOnly Property Pregnancy_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Pregnancy_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pregnancy_detailColumn() As Global.System.Data.DataColumn
        Get
            Return m_Pregnancy_detailColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Suckle_flag, a Boolean at position 74.
    ''' </summary>
    Friend ReadOnly Property Suckle_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Suckle_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Suckle_detailColumn() As Global.System.Data.DataColumn
        Get
            Return m_Suckle_detailColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Update_flag, a Boolean at position 76.
    ''' </summary>
    Friend ReadOnly Property Update_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Foreigner_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Foreigner_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Monitor_flag, a Boolean at position 78.
    ''' </summary>
    Friend ReadOnly Property Monitor_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Monitor_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Introduce_kbn_id, an Integer at position 79.
    ''' </summary>
    Friend ReadOnly Property Introduce_kbn_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Introduce_kbn_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_experienceColumn() As Global.System.Data.DataColumn
        Get
            Return m_Treatment_experienceColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Season, a String at position 81.
    ''' </summary>
    Friend ReadOnly Property SeasonColumn() As Global.System.Data.DataColumn
        Get
            Return m_SeasonColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the String column at position 82.
    ''' </summary>
    Friend ReadOnly Property Cl_drColumn() As Global.System.Data.DataColumn
        Get
            Return m_Cl_drColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Advertise_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Extra_path, a String at position 84.
    ''' </summary>
    Friend ReadOnly Property Extra_pathColumn() As Global.System.Data.DataColumn
        Get
            Return m_Extra_pathColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Base_id, an Integer at position 85 that accepts DBNull.
    ''' </summary>
    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Create_date, the required Date column at position 86.
    ''' </summary>
    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Create_user_id, the required Integer column at position 87.
    ''' </summary>
    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Update_date, the required Date column at position 88.
    ''' </summary>
    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Update_user_id, the required Integer column at position 89.
    ''' </summary>
    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            ' Returns the required enum-typed column at position 90, the last one.
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' The row must be detached and created by this table, for example through NewPatientRow. A row
    ''' already attached to a table makes Rows.Add throw ArgumentException, and a constraint
    ''' violation makes it throw as well.
    ''' </summary>
    Public Sub AddPatientRow(ByVal row As PatientRow)
        ' Rows.Add raises RowChanging and RowChanged with action Add through the overrides below.
        ' On success, the row's RowState becomes Added and stays so until AcceptChanges.
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find looks up by the table's PrimaryKey. It throws MissingPrimaryKeyException when
    ''' PrimaryKey is empty, and InitClass assigns none. When no row matches, it returns Nothing,
    ''' which the CType passes through unchanged.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal patient_id As Integer) As PatientRow
        ' The key array holds one value, so PrimaryKey must consist of exactly one column whose
        ' values compare equal to an Integer.
        Return CType(Me.Rows.Find(New Object() {patient_id}), PatientRow)
    End Function

    ''' <summary>
    ''' Enumerates the raw Rows collection. Rows marked Deleted are included, and reading their
    ''' current values throws DeletedRowInaccessibleException. Adding or removing rows during
    ''' enumeration invalidates the enumerator.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        ' Each item the enumerator yields is typed Object. Casting it to PatientRow holds for rows
        ' this table created, since NewRowFromBuilder supplies every row.
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' Copies the schema without the data.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        ' Base Clone obtains the new table through CreateInstance, so the result is a PatientTable
        ' whose constructor has already run InitClass.
        Dim cln As PatientTable = CType(MyBase.Clone(), PatientTable)
        ' Rebinds the column fields by name to the copy's columns.
        cln.InitVars()
        ' The result is typed as DataTable to match the base signature, so callers cast it back to
        ' PatientTable to reach the typed members.
        Return cln
    End Function

    ''' <summary>
    ''' Base DataTable calls this whenever it needs a fresh instance, as in Clone. Returning a plain
    ''' DataTable here would make the CType in Clone throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        ' The new instance comes from the parameterless constructor, so InitClass has already set
        ' its column fields before base Clone works on it.
        Return New PatientTable()
    End Function

    ''' <summary>
    ''' Looks up each column by name in the current instance. DataColumnCollection returns Nothing
    ''' for a missing name, so a renamed or absent column leaves its field Nothing instead of
    ''' failing here. The names must match the ones InitClass uses.
    ''' </summary>
    Friend Sub InitVars()
        ' The string lookup ignores case unless two columns differ only by case, in which case the
        ' exact match is required.
        m_Patient_idColumn = MyBase.Columns("Patient_id")
        ' Each line is a separate lookup, so one missing name leaves only that field Nothing while
        ' the others still bind. Unlike in InitClass, the order of these lines does not matter.
        m_Medical_noColumn = MyBase.Columns("Medical_no")
        m_First_nameColumn = MyBase.Columns("First_name")
        m_Last_nameColumn = MyBase.Columns("Last_name")
        ' The lookup goes by name, not ordinal. It keeps finding the kana column if the columns
        ' are reordered, but not if the column is renamed.
        m_First_name_kanaColumn = MyBase.Columns("First_name_kana")
        m_Last_name_kanaColumn = MyBase.Columns("Last_name_kana")
        m_Marriage_flagColumn = MyBase.Columns("Marriage_flag")
        m_Birth_nameColumn = MyBase.Columns("Birth_name")
        m_Sex_kbnColumn = MyBase.Columns("Sex_kbn")
        m_Birth_dateColumn = MyBase.Columns("Birth_date")
        m_AgeColumn = MyBase.Columns("Age")
        m_Home_phoneColumn = MyBase.Columns("Home_phone")
        ' The string here must match the name InitClass gives, such as
        ' "Contactable_home_phone_flag". A shortened name would simply return Nothing.
        m_Contactable_home_phone_flagColumn = MyBase.Columns("Contactable_home_phone_flag")
        m_Mobile_phoneColumn = MyBase.Columns("Mobile_phone")
        m_Contactable_mobile_phone_flagColumn = MyBase.Columns("Contactable_mobile_phone_flag")
        ' The short name "Fax" is looked up in the same way as the longer ones.
        m_FaxColumn = MyBase.Columns("Fax")
        m_Contactable_fax_flagColumn = MyBase.Columns("Contactable_fax_flag")
        m_Call_by_kbnColumn = MyBase.Columns("Call_by_kbn")
        m_Call_by_memoColumn = MyBase.Columns("Call_by_memo")
        m_Mail_personalColumn = MyBase.Columns("Mail_personal")
        m_Mail_personal_allowed_flagColumn = MyBase.Columns("Mail_personal_allowed_flag")
        m_Mail_mobileColumn = MyBase.Columns("Mail_mobile")
        m_Mail_mobile_allowed_flagColumn = MyBase.Columns("Mail_mobile_allowed_flag")
        ' The flag without a value column in front of it is bound just like the paired ones.
        m_Regular_mail_allowed_flagColumn = MyBase.Columns("Regular_mail_allowed_flag")
        m_Zip_code_homeColumn = MyBase.Columns("Zip_code_home")
        m_Address_home1Column = MyBase.Columns("Address_home1")
        m_Address_home2Column = MyBase.Columns("Address_home2")
        m_Dm_home_flagColumn = MyBase.Columns("Dm_home_flag")
        ' Other_name starts the second address block here too, but its position has no effect on
        ' this lookup.
        m_Other_nameColumn = MyBase.Columns("Other_name")
        m_Zip_code_otherColumn = MyBase.Columns("Zip_code_other")
        m_Address_other1Column = MyBase.Columns("Address_other1")
        m_Address_other2Column = MyBase.Columns("Address_other2")
        m_Dm_other_flagColumn = MyBase.Columns("Dm_other_flag")
        m_First_visit_dateColumn = MyBase.Columns("First_visit_date")
        m_Occupation_idColumn = MyBase.Columns("Occupation_id")
        m_Death_flagColumn = MyBase.Columns("Death_flag")
        m_Death_dateColumn = MyBase.Columns("Death_date")
        m_Point_member_flagColumn = MyBase.Columns("Point_member_flag")
        m_Introduce_idColumn = MyBase.Columns("Introduce_id")
        ' The three Special_id lookups differ only in the trailing digit. Writing "Special_id1" on
        ' this line and the next would bind column 1 to two fields and leave Special_id2 unbound.
        m_Special_id1Column = MyBase.Columns("Special_id1")
        m_Special_id2Column = MyBase.Columns("Special_id2")
        m_Special_id3Column = MyBase.Columns("Special_id3")
        m_HeightColumn = MyBase.Columns("Height")
        m_WeightColumn = MyBase.Columns("Weight")
        m_Blood_rhway_kbnColumn = MyBase.Columns("Blood_rhway_kbn")
        m_Blood_abway_kbnColumn = MyBase.Columns("Blood_abway_kbn")
        m_Smoking_flagColumn = MyBase.Columns("Smoking_flag")
        m_Smoking_detailColumn = MyBase.Columns("Smoking_detail")
        m_Drinking_flagColumn = MyBase.Columns("Drinking_flag")
        m_Drinking_detailColumn = MyBase.Columns("Drinking_detail")
        m_Infection_id1Column = MyBase.Columns("Infection_id1")
        m_Infection_id2Column = MyBase.Columns("Infection_id2")
        m_Infection_id3Column = MyBase.Columns("Infection_id3")
        m_Allergy_id1Column = MyBase.Columns("Allergy_id1")
        m_Allergy_id2Column = MyBase.Columns("Allergy_id2")
        m_Allergy_id3Column = MyBase.Columns("Allergy_id3")
        m_Infection_remarksColumn = MyBase.Columns("Infection_remarks")
        m_Medical_historyColumn = MyBase.Columns("Medical_history")
        ' Names with an underscore before the digit, like "Other_clinic_time_1", and without one,
        ' like "Special_id1", both occur. Each lookup must use the exact spelling from InitClass.
        m_Other_clinic_time_1Column = MyBase.Columns("Other_clinic_time_1")
        m_Other_clinic_content_1Column = MyBase.Columns("Other_clinic_content_1")
        m_Other_clinic_time_2Column = MyBase.Columns("Other_clinic_time_2")
        m_Other_clinic_content_2Column = MyBase.Columns("Other_clinic_content_2")
        m_Staff_job_1Column = MyBase.Columns("Staff_job_1")
        m_Staff_id1Column = MyBase.Columns("Staff_id1")
        m_Staff_job_2Column = MyBase.Columns("Staff_job_2")
        m_Staff_id2Column = MyBase.Columns("Staff_id2")
        m_Image_idColumn = MyBase.Columns("Image_id")
        ' Reception_date is bound here like the optional columns. InitVars does not touch
        ' AllowDBNull, so the required setting comes from the column object it finds.
        m_Reception_dateColumn = MyBase.Columns("Reception_date")
        m_PrecautionsColumn = MyBase.Columns("Precautions")
        m_Receipt_nameColumn = MyBase.Columns("Receipt_name")
        m_Initial_base_idColumn = MyBase.Columns("Initial_base_id")
        m_Old_medical_noColumn = MyBase.Columns("Old_medical_no")
        m_Pregnancy_flagColumn = MyBase.Columns("Pregnancy_flag")
        m_Pregnancy_detailColumn = MyBase.Columns("Pregnancy_detail")
        m_Suckle_flagColumn = MyBase.Columns("Suckle_flag")
        m_Suckle_detailColumn = MyBase.Columns("Suckle_detail")
        ' Update_flag and the later Update_date are distinct names, so neither lookup can return
        ' the other's column.
        m_Update_flagColumn = MyBase.Columns("Update_flag")
        m_Foreigner_flagColumn = MyBase.Columns("Foreigner_flag")
        m_Monitor_flagColumn = MyBase.Columns("Monitor_flag")
        m_Introduce_kbn_idColumn = MyBase.Columns("Introduce_kbn_id")
        m_Treatment_experienceColumn = MyBase.Columns("Treatment_experience")
        m_SeasonColumn = MyBase.Columns("Season")
        ' This name is looked up exactly as InitClass spells it.
        m_Cl_drColumn = MyBase.Columns("Cl_dr")
        m_Advertise_idColumn = MyBase.Columns("Advertise_id")
        m_Extra_pathColumn = MyBase.Columns("Extra_path")
        m_Base_idColumn = MyBase.Columns("Base_id")
        ' The audit columns bind by name like the rest. Their required setting lives on the
        ' columns, not in these fields.
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        ' After this last lookup, each field refers to a column of this instance, provided its
        ' name was found.
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Defines the schema. The order of Columns.Add calls fixes each column's position in
    ''' ItemArray, and AddPatientRow() relies on Patient_id being position 0. Calling this again on
    ''' the same instance throws DuplicateNameException, because the names already exist.
    ''' </summary>
    Friend Sub InitClass()
        ' Every column uses MappingType.Element, so XML serialization writes each value as a child
        ' element of the row rather than as an attribute.
        m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        ' Columns.Add sets the new column's Ordinal to the current column count. Patient_id, added
        ' first, gets 0, each later column gets one more, and Data_state ends at 90.
        MyBase.Columns.Add(m_Patient_idColumn)
        ' Patient_id rejects DBNull. A row cannot be added or ended in edit while it is null,
        ' unless the containing DataSet has EnforceConstraints turned off.
        m_Patient_idColumn.AllowDBNull = False
        ' Each Caption equals its column name, so anything that binds to Caption shows the raw
        ' column name.
        m_Patient_idColumn.Caption = "Patient_id"
        ' The third constructor argument is the column's Expression. Nothing here and in every
        ' call below makes each column an ordinary stored column rather than one computed from
        ' others.
        m_Medical_noColumn = New Global.System.Data.DataColumn("Medical_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Medical_noColumn)
        ' True is already the DataColumn default, so this line and the other True lines leave
        ' nullability unchanged. Only the False lines alter behavior.
        m_Medical_noColumn.AllowDBNull = True
        ' Once Caption is set explicitly, renaming the column later no longer changes its caption,
        ' because the caption is stored separately from ColumnName.
        m_Medical_noColumn.Caption = "Medical_no"
        ' No MaxLength is set on this or any other String column, so it stays at the default of -1
        ' and the table accepts text of any length.
        m_First_nameColumn = New Global.System.Data.DataColumn("First_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_First_nameColumn)
        m_First_nameColumn.AllowDBNull = True
        m_First_nameColumn.Caption = "First_name"
        m_Last_nameColumn = New Global.System.Data.DataColumn("Last_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Last_nameColumn)
        m_Last_nameColumn.AllowDBNull = True
        m_Last_nameColumn.Caption = "Last_name"
        m_First_name_kanaColumn = New Global.System.Data.DataColumn("First_name_kana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_First_name_kanaColumn)
        m_First_name_kanaColumn.AllowDBNull = True
        m_First_name_kanaColumn.Caption = "First_name_kana"
        m_Last_name_kanaColumn = New Global.System.Data.DataColumn("Last_name_kana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Last_name_kanaColumn)
        m_Last_name_kanaColumn.AllowDBNull = True
        m_Last_name_kanaColumn.Caption = "Last_name_kana"
        ' This and the other Boolean columns have no DefaultValue, so a new row starts with DBNull
        ' here rather than False.
        m_Marriage_flagColumn = New Global.System.Data.DataColumn("Marriage_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Marriage_flagColumn)
        m_Marriage_flagColumn.AllowDBNull = True
        m_Marriage_flagColumn.Caption = "Marriage_flag"
        m_Birth_nameColumn = New Global.System.Data.DataColumn("Birth_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Birth_nameColumn)
        m_Birth_nameColumn.AllowDBNull = True
        m_Birth_nameColumn.Caption = "Birth_name"
        ' This column and the other enum-typed columns (Call_by_kbn, Blood_rhway_kbn,
        ' Blood_abway_kbn and Data_state) store values of those enum types. Their members are
        ' defined outside this file.
        m_Sex_kbnColumn = New Global.System.Data.DataColumn("Sex_kbn", GetType(FENDAZA.Common.Enums.Sex), Nothing, Global.System.Data.MappingType.Element)
        ' The enum type is fixed when the column is created, and DataType cannot be changed once
        ' the column holds data.
        MyBase.Columns.Add(m_Sex_kbnColumn)
        m_Sex_kbnColumn.AllowDBNull = True
        m_Sex_kbnColumn.Caption = "Sex_kbn"
        ' Birth_date and Age are independent columns. Nothing here derives Age from Birth_date or
        ' keeps the two in step.
        m_Birth_dateColumn = New Global.System.Data.DataColumn("Birth_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        ' Birth_date takes position 9. DateTimeMode is not set here, so it keeps the DataColumn
        ' default, as do the other Date columns.
        MyBase.Columns.Add(m_Birth_dateColumn)
        m_Birth_dateColumn.AllowDBNull = True
        m_Birth_dateColumn.Caption = "Birth_date"
        ' Age is an Integer column with no range check, so negative or very large values are
        ' accepted here.
        m_AgeColumn = New Global.System.Data.DataColumn("Age", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_AgeColumn)
        m_AgeColumn.AllowDBNull = True
        m_AgeColumn.Caption = "Age"
        m_Home_phoneColumn = New Global.System.Data.DataColumn("Home_phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Home_phoneColumn)
        m_Home_phoneColumn.AllowDBNull = True
        m_Home_phoneColumn.Caption = "Home_phone"
        ' The flag comes right after its phone column, and keeping that order keeps this flag at
        ' position 12.
        m_Contactable_home_phone_flagColumn = New Global.System.Data.DataColumn("Contactable_home_phone_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Contactable_home_phone_flagColumn)
        m_Contactable_home_phone_flagColumn.AllowDBNull = True
        m_Contactable_home_phone_flagColumn.Caption = "Contactable_home_phone_flag"
        m_Mobile_phoneColumn = New Global.System.Data.DataColumn("Mobile_phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mobile_phoneColumn)
        m_Mobile_phoneColumn.AllowDBNull = True
        m_Mobile_phoneColumn.Caption = "Mobile_phone"
        m_Contactable_mobile_phone_flagColumn = New Global.System.Data.DataColumn("Contactable_mobile_phone_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Contactable_mobile_phone_flagColumn)
        m_Contactable_mobile_phone_flagColumn.AllowDBNull = True
        m_Contactable_mobile_phone_flagColumn.Caption = "Contactable_mobile_phone_flag"
        ' Fax follows the same value-then-flag pattern as the two phone columns before it.
        m_FaxColumn = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_FaxColumn)
        m_FaxColumn.AllowDBNull = True
        m_FaxColumn.Caption = "Fax"
        m_Contactable_fax_flagColumn = New Global.System.Data.DataColumn("Contactable_fax_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Contactable_fax_flagColumn)
        m_Contactable_fax_flagColumn.AllowDBNull = True
        m_Contactable_fax_flagColumn.Caption = "Contactable_fax_flag"
        ' Call_by_kbn at position 17 uses another enum type. Its DBNull case has to be handled
        ' separately from any enum member.
        m_Call_by_kbnColumn = New Global.System.Data.DataColumn("Call_by_kbn", GetType(FENDAZA.Common.Enums.CallBy), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Call_by_kbnColumn)
        m_Call_by_kbnColumn.AllowDBNull = True
        m_Call_by_kbnColumn.Caption = "Call_by_kbn"
        m_Call_by_memoColumn = New Global.System.Data.DataColumn("Call_by_memo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Call_by_memoColumn)
        m_Call_by_memoColumn.AllowDBNull = True
        m_Call_by_memoColumn.Caption = "Call_by_memo"
        ' Mail_personal at position 19 has no format check at the table level, so any string is
        ' accepted.
        m_Mail_personalColumn = New Global.System.Data.DataColumn("Mail_personal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_personalColumn)
        m_Mail_personalColumn.AllowDBNull = True
        m_Mail_personalColumn.Caption = "Mail_personal"
        m_Mail_personal_allowed_flagColumn = New Global.System.Data.DataColumn("Mail_personal_allowed_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_personal_allowed_flagColumn)
        m_Mail_personal_allowed_flagColumn.AllowDBNull = True
        m_Mail_personal_allowed_flagColumn.Caption = "Mail_personal_allowed_flag"
        m_Mail_mobileColumn = New Global.System.Data.DataColumn("Mail_mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_mobileColumn)
        m_Mail_mobileColumn.AllowDBNull = True
        m_Mail_mobileColumn.Caption = "Mail_mobile"
        m_Mail_mobile_allowed_flagColumn = New Global.System.Data.DataColumn("Mail_mobile_allowed_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_mobile_allowed_flagColumn)
        m_Mail_mobile_allowed_flagColumn.AllowDBNull = True
        m_Mail_mobile_allowed_flagColumn.Caption = "Mail_mobile_allowed_flag"
        ' Regular_mail_allowed_flag at position 23 is added straight after the mobile mail flag,
        ' with no value column before it.
        m_Regular_mail_allowed_flagColumn = New Global.System.Data.DataColumn("Regular_mail_allowed_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Regular_mail_allowed_flagColumn)
        m_Regular_mail_allowed_flagColumn.AllowDBNull = True
        m_Regular_mail_allowed_flagColumn.Caption = "Regular_mail_allowed_flag"
        ' Zip codes are stored as String, so leading zeros and separators are kept as entered.
        m_Zip_code_homeColumn = New Global.System.Data.DataColumn("Zip_code_home", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Zip_code_homeColumn)
        m_Zip_code_homeColumn.AllowDBNull = True
        m_Zip_code_homeColumn.Caption = "Zip_code_home"
        m_Address_home1Column = New Global.System.Data.DataColumn("Address_home1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_home1Column)
        m_Address_home1Column.AllowDBNull = True
        m_Address_home1Column.Caption = "Address_home1"
        m_Address_home2Column = New Global.System.Data.DataColumn("Address_home2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_home2Column)
        m_Address_home2Column.AllowDBNull = True
        m_Address_home2Column.Caption = "Address_home2"
        ' Dm_home_flag closes the home block at position 27.
        m_Dm_home_flagColumn = New Global.System.Data.DataColumn("Dm_home_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Dm_home_flagColumn)
        m_Dm_home_flagColumn.AllowDBNull = True
        m_Dm_home_flagColumn.Caption = "Dm_home_flag"
        ' Other_name opens the second address block at position 28.
        m_Other_nameColumn = New Global.System.Data.DataColumn("Other_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_nameColumn)
        m_Other_nameColumn.AllowDBNull = True
        m_Other_nameColumn.Caption = "Other_name"
        m_Zip_code_otherColumn = New Global.System.Data.DataColumn("Zip_code_other", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Zip_code_otherColumn)
        m_Zip_code_otherColumn.AllowDBNull = True
        m_Zip_code_otherColumn.Caption = "Zip_code_other"
        m_Address_other1Column = New Global.System.Data.DataColumn("Address_other1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_other1Column)
        m_Address_other1Column.AllowDBNull = True
        m_Address_other1Column.Caption = "Address_other1"
        m_Address_other2Column = New Global.System.Data.DataColumn("Address_other2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_other2Column)
        m_Address_other2Column.AllowDBNull = True
        m_Address_other2Column.Caption = "Address_other2"
        m_Dm_other_flagColumn = New Global.System.Data.DataColumn("Dm_other_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Dm_other_flagColumn)
        m_Dm_other_flagColumn.AllowDBNull = True
        m_Dm_other_flagColumn.Caption = "Dm_other_flag"
        ' First_visit_date at 33 is optional, while Reception_date at position 67 is required.
        m_First_visit_dateColumn = New Global.System.Data.DataColumn("First_visit_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_First_visit_dateColumn)
        m_First_visit_dateColumn.AllowDBNull = True
        m_First_visit_dateColumn.Caption = "First_visit_date"
        m_Occupation_idColumn = New Global.System.Data.DataColumn("Occupation_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Occupation_idColumn)
        m_Occupation_idColumn.AllowDBNull = True
        m_Occupation_idColumn.Caption = "Occupation_id"
        ' Death_flag and Death_date are added one after the other, at 35 and 36, with no
        ' constraint between them.
        m_Death_flagColumn = New Global.System.Data.DataColumn("Death_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Death_flagColumn)
        m_Death_flagColumn.AllowDBNull = True
        m_Death_flagColumn.Caption = "Death_flag"
        m_Death_dateColumn = New Global.System.Data.DataColumn("Death_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Death_dateColumn)
        m_Death_dateColumn.AllowDBNull = True
        m_Death_dateColumn.Caption = "Death_date"
        m_Point_member_flagColumn = New Global.System.Data.DataColumn("Point_member_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Point_member_flagColumn)
        m_Point_member_flagColumn.AllowDBNull = True
        m_Point_member_flagColumn.Caption = "Point_member_flag"
        m_Introduce_idColumn = New Global.System.Data.DataColumn("Introduce_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Introduce_idColumn)
        m_Introduce_idColumn.AllowDBNull = True
        m_Introduce_idColumn.Caption = "Introduce_id"
        ' Special_id1 takes position 39. The three Special_id columns are added in digit order, so
        ' Special_id3 ends at 41.
        m_Special_id1Column = New Global.System.Data.DataColumn("Special_id1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_id1Column)
        m_Special_id1Column.AllowDBNull = True
        m_Special_id1Column.Caption = "Special_id1"
        m_Special_id2Column = New Global.System.Data.DataColumn("Special_id2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_id2Column)
        m_Special_id2Column.AllowDBNull = True
        m_Special_id2Column.Caption = "Special_id2"
        m_Special_id3Column = New Global.System.Data.DataColumn("Special_id3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_id3Column)
        m_Special_id3Column.AllowDBNull = True
        m_Special_id3Column.Caption = "Special_id3"
        ' Height and Weight are Decimal, so fractional values are stored exactly rather than as
        ' binary floating point.
        m_HeightColumn = New Global.System.Data.DataColumn("Height", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        ' Height takes position 42. No range check applies, so zero or negative values pass.
        MyBase.Columns.Add(m_HeightColumn)
        m_HeightColumn.AllowDBNull = True
        m_HeightColumn.Caption = "Height"
        m_WeightColumn = New Global.System.Data.DataColumn("Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_WeightColumn)
        m_WeightColumn.AllowDBNull = True
        m_WeightColumn.Caption = "Weight"
        ' Blood_rhway_kbn at 44 and Blood_abway_kbn at 45 each take their own enum type.
        m_Blood_rhway_kbnColumn = New Global.System.Data.DataColumn("Blood_rhway_kbn", GetType(FENDAZA.Common.Enums.BloodRhway), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Blood_rhway_kbnColumn)
        m_Blood_rhway_kbnColumn.AllowDBNull = True
        m_Blood_rhway_kbnColumn.Caption = "Blood_rhway_kbn"
        m_Blood_abway_kbnColumn = New Global.System.Data.DataColumn("Blood_abway_kbn", GetType(FENDAZA.Common.Enums.BloodAbway), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Blood_abway_kbnColumn)
        m_Blood_abway_kbnColumn.AllowDBNull = True
        m_Blood_abway_kbnColumn.Caption = "Blood_abway_kbn"
        ' Smoking_flag at 46 is followed by Smoking_detail at 47. The detail may be set while the
        ' flag is DBNull.
        m_Smoking_flagColumn = New Global.System.Data.DataColumn("Smoking_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Smoking_flagColumn)
        m_Smoking_flagColumn.AllowDBNull = True
        m_Smoking_flagColumn.Caption = "Smoking_flag"
        m_Smoking_detailColumn = New Global.System.Data.DataColumn("Smoking_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Smoking_detailColumn)
        m_Smoking_detailColumn.AllowDBNull = True
        m_Smoking_detailColumn.Caption = "Smoking_detail"
        m_Drinking_flagColumn = New Global.System.Data.DataColumn("Drinking_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Drinking_flagColumn)
        m_Drinking_flagColumn.AllowDBNull = True
        m_Drinking_flagColumn.Caption = "Drinking_flag"
        m_Drinking_detailColumn = New Global.System.Data.DataColumn("Drinking_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Drinking_detailColumn)
        m_Drinking_detailColumn.AllowDBNull = True
        m_Drinking_detailColumn.Caption = "Drinking_detail"
        ' The three Infection_id columns are added first, at 50 to 52, followed by the three
        ' Allergy_id columns at 53 to 55.
        m_Infection_id1Column = New Global.System.Data.DataColumn("Infection_id1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_id1Column)
        m_Infection_id1Column.AllowDBNull = True
        m_Infection_id1Column.Caption = "Infection_id1"
        m_Infection_id2Column = New Global.System.Data.DataColumn("Infection_id2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_id2Column)
        m_Infection_id2Column.AllowDBNull = True
        m_Infection_id2Column.Caption = "Infection_id2"
        m_Infection_id3Column = New Global.System.Data.DataColumn("Infection_id3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_id3Column)
        m_Infection_id3Column.AllowDBNull = True
        m_Infection_id3Column.Caption = "Infection_id3"
        m_Allergy_id1Column = New Global.System.Data.DataColumn("Allergy_id1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_id1Column)
        m_Allergy_id1Column.AllowDBNull = True
        m_Allergy_id1Column.Caption = "Allergy_id1"
        m_Allergy_id2Column = New Global.System.Data.DataColumn("Allergy_id2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_id2Column)
        m_Allergy_id2Column.AllowDBNull = True
        m_Allergy_id2Column.Caption = "Allergy_id2"
        m_Allergy_id3Column = New Global.System.Data.DataColumn("Allergy_id3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_id3Column)
        m_Allergy_id3Column.AllowDBNull = True
        m_Allergy_id3Column.Caption = "Allergy_id3"
        ' Infection_remarks at 56 is free text, separate from the Integer id columns before it.
        m_Infection_remarksColumn = New Global.System.Data.DataColumn("Infection_remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_remarksColumn)
        m_Infection_remarksColumn.AllowDBNull = True
        m_Infection_remarksColumn.Caption = "Infection_remarks"
        m_Medical_historyColumn = New Global.System.Data.DataColumn("Medical_history", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Medical_historyColumn)
        m_Medical_historyColumn.AllowDBNull = True
        m_Medical_historyColumn.Caption = "Medical_history"
        ' The other-clinic time columns are String rather than Date, so no date parsing or
        ' validation happens at the table level.
        m_Other_clinic_time_1Column = New Global.System.Data.DataColumn("Other_clinic_time_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_time_1Column)
        m_Other_clinic_time_1Column.AllowDBNull = True
        m_Other_clinic_time_1Column.Caption = "Other_clinic_time_1"
        m_Other_clinic_content_1Column = New Global.System.Data.DataColumn("Other_clinic_content_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_content_1Column)
        m_Other_clinic_content_1Column.AllowDBNull = True
        m_Other_clinic_content_1Column.Caption = "Other_clinic_content_1"
        m_Other_clinic_time_2Column = New Global.System.Data.DataColumn("Other_clinic_time_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_time_2Column)
        m_Other_clinic_time_2Column.AllowDBNull = True
        m_Other_clinic_time_2Column.Caption = "Other_clinic_time_2"
        m_Other_clinic_content_2Column = New Global.System.Data.DataColumn("Other_clinic_content_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_content_2Column)
        m_Other_clinic_content_2Column.AllowDBNull = True
        m_Other_clinic_content_2Column.Caption = "Other_clinic_content_2"
        ' Staff job and staff id alternate from position 62 to 65, and all four are Integer.
        m_Staff_job_1Column = New Global.System.Data.DataColumn("Staff_job_1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_job_1Column)
        m_Staff_job_1Column.AllowDBNull = True
        m_Staff_job_1Column.Caption = "Staff_job_1"
        m_Staff_id1Column = New Global.System.Data.DataColumn("Staff_id1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_id1Column)
        m_Staff_id1Column.AllowDBNull = True
        m_Staff_id1Column.Caption = "Staff_id1"
        m_Staff_job_2Column = New Global.System.Data.DataColumn("Staff_job_2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_job_2Column)
        m_Staff_job_2Column.AllowDBNull = True
        m_Staff_job_2Column.Caption = "Staff_job_2"
        m_Staff_id2Column = New Global.System.Data.DataColumn("Staff_id2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_id2Column)
        m_Staff_id2Column.AllowDBNull = True
        m_Staff_id2Column.Caption = "Staff_id2"
        ' Image_id at 66 is an Integer that accepts DBNull.
        m_Image_idColumn = New Global.System.Data.DataColumn("Image_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Image_idColumn)
        m_Image_idColumn.AllowDBNull = True
        m_Image_idColumn.Caption = "Image_id"
        m_Reception_dateColumn = New Global.System.Data.DataColumn("Reception_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        ' Reception_date gets position 67. AllowDBNull is switched to False only after the add,
        ' while the table still has no rows, so no existing DBNull value can make that assignment
        ' throw.
        MyBase.Columns.Add(m_Reception_dateColumn)
        ' Reception_date is one of the required columns. The full set that rejects DBNull is
        ' Patient_id, Reception_date, Initial_base_id, Create_date, Create_user_id, Update_date,
        ' Update_user_id and Data_state. None of them is given a DefaultValue, so a new row holds
        ' DBNull in each until the caller assigns one.
        m_Reception_dateColumn.AllowDBNull = False
        m_Reception_dateColumn.Caption = "Reception_date"
        m_PrecautionsColumn = New Global.System.Data.DataColumn("Precautions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_PrecautionsColumn)
        m_PrecautionsColumn.AllowDBNull = True
        m_PrecautionsColumn.Caption = "Precautions"
        m_Receipt_nameColumn = New Global.System.Data.DataColumn("Receipt_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Receipt_nameColumn)
        m_Receipt_nameColumn.AllowDBNull = True
        m_Receipt_nameColumn.Caption = "Receipt_name"
        m_Initial_base_idColumn = New Global.System.Data.DataColumn("Initial_base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        ' Initial_base_id takes position 70, and the same add-then-require order applies to it.
        MyBase.Columns.Add(m_Initial_base_idColumn)
        ' Initial_base_id is required, while Base_id further down accepts DBNull.
        m_Initial_base_idColumn.AllowDBNull = False
        m_Initial_base_idColumn.Caption = "Initial_base_id"
        ' Old_medical_no at 71 is a String column separate from Medical_no at 1, and nothing here
        ' copies one into the other.
        m_Old_medical_noColumn = New Global.System.Data.DataColumn("Old_medical_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Old_medical_noColumn)
        m_Old_medical_noColumn.AllowDBNull = True
        m_Old_medical_noColumn.Caption = "Old_medical_no"
        m_Pregnancy_flagColumn = New Global.System.Data.DataColumn("Pregnancy_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Pregnancy_flagColumn)
        m_Pregnancy_flagColumn.AllowDBNull = True
        m_Pregnancy_flagColumn.Caption = "Pregnancy_flag"
        m_Pregnancy_detailColumn = New Global.System.Data.DataColumn("Pregnancy_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Pregnancy_detailColumn)
        m_Pregnancy_detailColumn.AllowDBNull = True
        m_Pregnancy_detailColumn.Caption = "Pregnancy_detail"
        m_Suckle_flagColumn = New Global.System.Data.DataColumn("Suckle_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Suckle_flagColumn)
        m_Suckle_flagColumn.AllowDBNull = True
        m_Suckle_flagColumn.Caption = "Suckle_flag"
        m_Suckle_detailColumn = New Global.System.Data.DataColumn("Suckle_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Suckle_detailColumn)
        m_Suckle_detailColumn.AllowDBNull = True
        m_Suckle_detailColumn.Caption = "Suckle_detail"
        ' Update_flag at position 76 is an ordinary nullable Boolean with no link to the audit
        ' columns.
        m_Update_flagColumn = New Global.System.Data.DataColumn("Update_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_flagColumn)
        m_Update_flagColumn.AllowDBNull = True
        m_Update_flagColumn.Caption = "Update_flag"
        m_Foreigner_flagColumn = New Global.System.Data.DataColumn("Foreigner_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Foreigner_flagColumn)
        m_Foreigner_flagColumn.AllowDBNull = True
        m_Foreigner_flagColumn.Caption = "Foreigner_flag"
        m_Monitor_flagColumn = New Global.System.Data.DataColumn("Monitor_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Monitor_flagColumn)
        m_Monitor_flagColumn.AllowDBNull = True
        m_Monitor_flagColumn.Caption = "Monitor_flag"
        ' Introduce_kbn_id at 79 is separate from Introduce_id at 38.
        m_Introduce_kbn_idColumn = New Global.System.Data.DataColumn("Introduce_kbn_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Introduce_kbn_idColumn)
        m_Introduce_kbn_idColumn.AllowDBNull = True
        m_Introduce_kbn_idColumn.Caption = "Introduce_kbn_id"
        m_Treatment_experienceColumn = New Global.System.Data.DataColumn("Treatment_experience", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Treatment_experienceColumn)
        m_Treatment_experienceColumn.AllowDBNull = True
        m_Treatment_experienceColumn.Caption = "Treatment_experience"
        ' Season at 81 is a String, so its text is not checked against any fixed set.
        m_SeasonColumn = New Global.System.Data.DataColumn("Season", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SeasonColumn)
        m_SeasonColumn.AllowDBNull = True
        m_SeasonColumn.Caption = "Season"
        ' Cl_dr at 82 is a nullable String column.
        m_Cl_drColumn = New Global.System.Data.DataColumn("Cl_dr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Cl_drColumn)
        m_Cl_drColumn.AllowDBNull = True
        m_Cl_drColumn.Caption = "Cl_dr"
        ' Advertise_id at 83 is an Integer.
        m_Advertise_idColumn = New Global.System.Data.DataColumn("Advertise_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Advertise_idColumn)
        m_Advertise_idColumn.AllowDBNull = True
        m_Advertise_idColumn.Caption = "Advertise_id"
        m_Extra_pathColumn = New Global.System.Data.DataColumn("Extra_path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Extra_pathColumn)
        m_Extra_pathColumn.AllowDBNull = True
        m_Extra_pathColumn.Caption = "Extra_path"
        ' Base_id at 85 is optional.
        m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        ' The audit columns Create_date, Create_user_id, Update_date and Update_user_id all reject
        ' DBNull. Nothing in this table fills them in automatically.
        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        ' Create_date takes position 86, and the audit block runs to 89.
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        ' Create_user_id at 87 is an Integer, so a user is stored as a number, not a name.
        m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        ' Update_date takes position 88.
        m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        ' Update_user_id takes position 89.
        m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state is the last column added, so it sits at the highest ItemArray index.
        ' Inserting a column anywhere above it shifts every later index.
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        ' Data_state takes position 90. Like the other enum columns, its enum type is fixed at
        ' creation.
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        ' After this line, the table has 91 columns at positions 0 to 90.
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row that does not appear in Rows until AddPatientRow or Rows.Add is
    ''' called. Its column values start at DBNull.
    ''' </summary>
    Public Function NewPatientRow() As PatientRow
        ' NewRow goes through NewRowFromBuilder, which is why the cast to PatientRow holds.
        Return CType(Me.NewRow(), PatientRow)
    End Function

    ''' <summary>
    ''' Base DataTable calls this for every row it creates, including rows created while loading or
    ''' merging data. Returning any other row type would break the casts in Item, FindByPrimaryKey
    ''' and NewPatientRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        ' The builder comes from the base table and ties the new row to this table. Every row the
        ' base table builds passes through here, which is how rows get the PatientRow type.
        Return New PatientRow(builder)
    End Function

    ''' <summary>
    ''' Base DataTable uses this type when it creates row arrays for this table. It must stay in
    ''' step with NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        ' GetRowType lets the base table create arrays of PatientRow, so an array returned by a
        ' method such as Select can be cast to PatientRow().
        Return GetType(PatientRow)
    End Function

    ''' <summary>
    ''' These four overrides only forward to the base. Dropping a MyBase call would stop the
    ''' matching RowChanged, RowChanging, RowDeleted or RowDeleting event from being raised to
    ''' subscribers.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        ' e.Action tells handlers which change occurred, such as Add from AddPatientRow or Change
        ' after an edit ends.
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        ' This runs before the change is applied, and an exception thrown by a RowChanging handler
        ' stops the change.
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        ' This runs after the row has been marked Deleted.
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        ' This runs before the delete, and an exception from a handler stops it.
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove detaches the row at once, rather than marking it Deleted. A DataAdapter update
    ''' therefore sees no delete for it, and RejectChanges cannot bring it back. Passing a row that
    ''' is not in this table throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub RemovePatientRow(ByVal row As PatientRow)
        ' Remove acts as Delete followed by AcceptChanges on that row. RowDeleting and RowDeleted
        ' therefore still fire through the overrides above before the row leaves Rows.
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Parameterless overload that creates, adds and returns a row in one step.
    ''' </summary>
    Public Function AddPatientRow() As PatientRow
        ' NewRow calls NewRowFromBuilder, so the cast holds. At this point the row is still
        ' detached, and Count does not include it yet.
        Dim rowPatientRow As PatientRow = CType(Me.NewRow(), PatientRow)
        ' An ItemArray shorter than the column count sets only the leading columns. Here
        ' Patient_id becomes 0, and every other column keeps its default, which is DBNull for all
        ' of them.
        rowPatientRow.ItemArray = New Object() {0}
        ' The row is added with the required columns other than Patient_id still DBNull. Whether
        ' Rows.Add accepts it depends on constraint enforcement in the containing DataSet. If
        ' PrimaryKey is Patient_id, a second call while a row with 0 is present throws
        ' ConstraintException.
        Me.Rows.Add(rowPatientRow)
        ' The returned reference is the row now in the table, so edits through it change that row.
        ' Its RowState stays Added until AcceptChanges.
        Return rowPatientRow
    End Function

End Class

End Namespace
