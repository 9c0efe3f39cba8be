Imports FENDAZA.Common
Namespace Schema

''' <summary>
''' A typed table of dental chart search results, one row per examination. The debugger steps over
''' this class's code instead of entering it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dental_formula_search_viewTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' These column references belong to this instance. InitClass or InitVars points them at its
    ''' columns, and the accessor properties return them.
    ''' </summary>
    Private m_Dental_formula_idColumn As DataColumn
    ''' <summary>
    ''' Patient_id is a required Integer, but InitClass adds no unique constraint on it and neither
    ''' constructor sets PrimaryKey, so many examination rows may carry the same patient id. To
    ''' collect every row for one patient, filter on this column, for example Select("Patient_id =
    ''' 12"). FindByPrimaryKey cannot do this, because it returns a single row looked up by chart
    ''' id.
    ''' </summary>
    Private m_Patient_idColumn As DataColumn
    ''' <summary>
    ''' Medical_no is nullable text at ordinal 2. A DataRow returns DBNull.Value, not Nothing, for
    ''' an empty cell, and DBNull.Value.ToString gives an empty string. A reader that only calls
    ''' ToString therefore cannot tell a missing number from a blank one without testing IsDBNull
    ''' first.
    ''' </summary>
    Private m_Medical_noColumn As DataColumn
    ''' <summary>
    ''' Patient_name sits at ordinal 3. The same person is named again in Patient_name_kana,
    ''' Birth_name and Receipt_name further down. All four are independent nullable Strings, and
    ''' nothing in this table copies one into another or checks that they agree.
    ''' </summary>
    Private m_Patient_nameColumn As DataColumn
    ''' <summary>
    ''' Examination_date closes the five leading columns at ordinals 0 to 4, so the tooth block
    ''' starts at ordinal 5. Counting tooth pairs from k = 0 in chart order, pair k takes ordinal 5
    ''' + 2k for its Integer field and 6 + 2k for its code. For example, Tooth_36 is pair k = 29, so
    ''' it lands at 63 and its code at 64.
    ''' </summary>
    Private m_Examination_dateColumn As DataColumn
    ''' <summary>
    ''' Tooth fields follow two-digit tooth numbering, where the first digit is the quadrant and the
    ''' second is the position counted from the midline. For example, 36 is quadrant 3, sixth tooth.
    ''' The order runs 18 down to 11, then 21 up to 28, then 48 down to 41, then 31 up to 38, which
    ''' lays the teeth out as a chart.
    ''' </summary>
    Private m_Tooth_18Column As DataColumn
    ''' <summary>
    ''' Each _code field is the String partner of the Integer field declared just above it. The
    ''' pairs never interleave, so tooth fields always hold the odd ordinals 5 to 67 and code fields
    ''' the even ordinals 6 to 68. Tooth_18 is at 5 and Tooth_18_code at 6.
    ''' </summary>
    Private m_Tooth_18_codeColumn As DataColumn
    Private m_Tooth_17Column As DataColumn
    Private m_Tooth_17_codeColumn As DataColumn
    Private m_Tooth_16Column As DataColumn
    Private m_Tooth_16_codeColumn As DataColumn
    Private m_Tooth_15Column As DataColumn
    Private m_Tooth_15_codeColumn As DataColumn
    Private m_Tooth_14Column As DataColumn
    Private m_Tooth_14_codeColumn As DataColumn
    Private m_Tooth_13Column As DataColumn
    Private m_Tooth_13_codeColumn As DataColumn
    Private m_Tooth_12Column As DataColumn
    Private m_Tooth_12_codeColumn As DataColumn
    ''' <summary>
    ''' Tooth_11 is pair k = 7, the last tooth of quadrant 1, at ordinals 19 and 20. The next field,
    ''' Tooth_21, crosses the midline into quadrant 2 and begins at ordinal 21.
    ''' </summary>
    Private m_Tooth_11Column As DataColumn
    Private m_Tooth_11_codeColumn As DataColumn
    Private m_Tooth_21Column As DataColumn
    Private m_Tooth_21_codeColumn As DataColumn
    Private m_Tooth_22Column As DataColumn
    Private m_Tooth_22_codeColumn As DataColumn
    Private m_Tooth_23Column As DataColumn
    Private m_Tooth_23_codeColumn As DataColumn
    Private m_Tooth_24Column As DataColumn
    Private m_Tooth_24_codeColumn As DataColumn
    Private m_Tooth_25Column As DataColumn
    Private m_Tooth_25_codeColumn As DataColumn
    Private m_Tooth_26Column As DataColumn
    Private m_Tooth_26_codeColumn As DataColumn
    Private m_Tooth_27Column As DataColumn
    Private m_Tooth_27_codeColumn As DataColumn
    ''' <summary>
    ''' Tooth_28 is pair k = 15 at ordinals 35 and 36, and it ends the upper jaw: sixteen teeth in
    ''' thirty-two columns, ordinals 5 through 36. The lower jaw block starts right after it, with
    ''' Tooth_48 at ordinal 37.
    ''' </summary>
    Private m_Tooth_28Column As DataColumn
    Private m_Tooth_28_codeColumn As DataColumn
    Private m_Tooth_48Column As DataColumn
    Private m_Tooth_48_codeColumn As DataColumn
    Private m_Tooth_47Column As DataColumn
    Private m_Tooth_47_codeColumn As DataColumn
    Private m_Tooth_46Column As DataColumn
    Private m_Tooth_46_codeColumn As DataColumn
    Private m_Tooth_45Column As DataColumn
    Private m_Tooth_45_codeColumn As DataColumn
    Private m_Tooth_44Column As DataColumn
    Private m_Tooth_44_codeColumn As DataColumn
    Private m_Tooth_43Column As DataColumn
    Private m_Tooth_43_codeColumn As DataColumn
    Private m_Tooth_42Column As DataColumn
    Private m_Tooth_42_codeColumn As DataColumn
    ''' <summary>
    ''' Tooth_41 is pair k = 23 at ordinals 51 and 52, the last tooth of quadrant 4. The sequence
    ''' then jumps to Tooth_31 at ordinal 53 rather than continuing downward, so quadrant 3 is
    ''' stored in ascending order after quadrant 4 in descending order.
    ''' </summary>
    Private m_Tooth_41Column As DataColumn
    Private m_Tooth_41_codeColumn As DataColumn
    Private m_Tooth_31Column As DataColumn
    Private m_Tooth_31_codeColumn As DataColumn
    Private m_Tooth_32Column As DataColumn
    Private m_Tooth_32_codeColumn As DataColumn
    Private m_Tooth_33Column As DataColumn
    Private m_Tooth_33_codeColumn As DataColumn
    Private m_Tooth_34Column As DataColumn
    Private m_Tooth_34_codeColumn As DataColumn
    Private m_Tooth_35Column As DataColumn
    Private m_Tooth_35_codeColumn As DataColumn
    Private m_Tooth_36Column As DataColumn
    Private m_Tooth_36_codeColumn As DataColumn
    Private m_Tooth_37Column As DataColumn
    Private m_Tooth_37_codeColumn As DataColumn
    ''' <summary>
    ''' Tooth_38 is the last pair, k = 31, at ordinals 67 and 68. Thirty-two teeth at two fields
    ''' each make the 64 columns of the tooth block, and Tooth_comment takes ordinal 69 right after
    ''' it.
    ''' </summary>
    Private m_Tooth_38Column As DataColumn
    Private m_Tooth_38_codeColumn As DataColumn
    ''' <summary>
    ''' Free-text comment fields close the tooth block and the gum block.
    ''' </summary>
    Private m_Tooth_commentColumn As DataColumn
    ''' <summary>
    ''' The six gum areas use the same Integer-and-code pattern as the teeth and fill ordinals 70 to
    ''' 81, starting with Gum_17_16 at 70 and its code at 71. No gum field refers to a tooth column,
    ''' so the tooth numbers in these names are labels only and carry no link.
    ''' </summary>
    Private m_Gum_17_16Column As DataColumn
    Private m_Gum_17_16_codeColumn As DataColumn
    Private m_Gum_11Column As DataColumn
    Private m_Gum_11_codeColumn As DataColumn
    Private m_Gum_26_27Column As DataColumn
    Private m_Gum_26_27_codeColumn As DataColumn
    Private m_Gum_47_46Column As DataColumn
    Private m_Gum_47_46_codeColumn As DataColumn
    ''' <summary>
    ''' Gum_31 is the fifth gum area, at ordinals 78 and 79. Gum_31 and Gum_11 carry one tooth
    ''' number where the other four areas carry two, but this class treats both kinds of name the
    ''' same way in every method.
    ''' </summary>
    Private m_Gum_31Column As DataColumn
    Private m_Gum_31_codeColumn As DataColumn
    Private m_Gum_36_37Column As DataColumn
    ''' <summary>
    ''' Gum_36_37_code is the last gum pair field, at ordinal 81. Gum_comment, declared next, takes
    ''' 82 and ends the chart part of the row; every column from ordinal 83 on describes staff, the
    ''' patient or the record itself.
    ''' </summary>
    Private m_Gum_36_37_codeColumn As DataColumn
    ''' <summary>
    ''' The staff, patient-detail and audit fields that follow are nullable unless InitClass sets
    ''' AllowDBNull to False.
    ''' </summary>
    Private m_Gum_commentColumn As DataColumn
    ''' <summary>
    ''' Doctor_id opens the staff block at ordinal 83, followed by Doctor_name at 84, Hygienist_id
    ''' at 85 and Hygienist_name at 86. Both ids are nullable Integers, so an examination row can be
    ''' held with no doctor or hygienist recorded.
    ''' </summary>
    Private m_Doctor_idColumn As DataColumn
    Private m_Doctor_nameColumn As DataColumn
    Private m_Hygienist_idColumn As DataColumn
    Private m_Hygienist_nameColumn As DataColumn
    ''' <summary>
    ''' Patient_name_kana at ordinal 87 starts a long run of patient details stored on each
    ''' examination row. Two rows for the same Patient_id each keep their own cells for these
    ''' fields, so changing one row's phone or address leaves the other rows unchanged.
    ''' </summary>
    Private m_Patient_name_kanaColumn As DataColumn
    ''' <summary>
    ''' Marriage_flag at ordinal 88 is the first nullable Boolean. In Visual Basic, CBool on a
    ''' DBNull cell throws InvalidCastException, so safe reading of any flag column means checking
    ''' IsDBNull on the row first.
    ''' </summary>
    Private m_Marriage_flagColumn As DataColumn
    Private m_Birth_nameColumn As DataColumn
    Private m_Receipt_nameColumn As DataColumn
    ''' <summary>
    ''' Sex_kbn at ordinal 91 is one of five enum-typed columns, along with Call_by_kbn,
    ''' Blood_rhway_kbn, Blood_abway_kbn and Data_state. Code that inspects DataColumn.DataType must
    ''' allow for these enum types as well as Integer, String, Date, Decimal and Boolean, which are
    ''' the only other types this table uses.
    ''' </summary>
    Private m_Sex_kbnColumn As DataColumn
    Private m_Birth_dateColumn As DataColumn
    ''' <summary>
    ''' Age at ordinal 93 sits just after Birth_date at 92. Both are plain stored values, so a row
    ''' may hold an Age with no Birth_date, or a Birth_date with no Age.
    ''' </summary>
    Private m_AgeColumn As DataColumn
    Private m_Home_phoneColumn As DataColumn
    ''' <summary>
    ''' Contactable_home_phone_flag at ordinal 95 is the first of three value-and-flag pairs:
    ''' Home_phone 94 with flag 95, Mobile_phone 96 with flag 97, and Fax 98 with flag 99. Each flag
    ''' is independent of its value, so a flag can be True while its number is DBNull.
    ''' </summary>
    Private m_Contactable_home_phone_flagColumn As DataColumn
    Private m_Mobile_phoneColumn As DataColumn
    Private m_Contactable_mobile_phone_flagColumn As DataColumn
    Private m_FaxColumn As DataColumn
    Private m_Contactable_fax_flagColumn As DataColumn
    ''' <summary>
    ''' Call_by_kbn at ordinal 100 holds an Enums.CallBy value, and Call_by_memo at 101 holds text.
    ''' The two mail pairs follow at 102 to 105, each an address string followed by its allowed
    ''' flag.
    ''' </summary>
    Private m_Call_by_kbnColumn As DataColumn
    Private m_Call_by_memoColumn As DataColumn
    Private m_Mail_personalColumn As DataColumn
    Private m_Mail_personal_allowed_flagColumn As DataColumn
    Private m_Mail_mobileColumn As DataColumn
    Private m_Mail_mobile_allowed_flagColumn As DataColumn
    ''' <summary>
    ''' Zip_code_home at ordinal 106 begins the home address block, which runs through ordinal 109
    ''' and ends with Dm_home_flag. The other-address block runs from Other_name at 110 to
    ''' Dm_other_flag at 114, one column longer because of Other_name.
    ''' </summary>
    Private m_Zip_code_homeColumn As DataColumn
    Private m_Address_home1Column As DataColumn
    Private m_Address_home2Column As DataColumn
    Private m_Dm_home_flagColumn As DataColumn
    Private m_Other_nameColumn As DataColumn
    Private m_Zip_code_otherColumn As DataColumn
    Private m_Address_other1Column As DataColumn
    Private m_Address_other2Column As DataColumn
    Private m_Dm_other_flagColumn As DataColumn
    ''' <summary>
    ''' First_visit_date at ordinal 115 is one of several Date columns that follow different rules.
    ''' It and Examination_date at ordinal 4 are nullable, while Reception_date at 149 and the audit
    ''' dates at 153 and 155 are required.
    ''' </summary>
    Private m_First_visit_dateColumn As DataColumn
    Private m_PrecautionsColumn As DataColumn
    Private m_Occupation_nameColumn As DataColumn
    Private m_Death_flagColumn As DataColumn
    Private m_Death_dateColumn As DataColumn
    Private m_Point_member_flagColumn As DataColumn
    Private m_Introduce_nameColumn As DataColumn
    ''' <summary>
    ''' Special_name1 to Special_name3 take ordinals 122 to 124. This is one of three triples of
    ''' numbered slots in the table: infections take 133 to 135 and allergies 136 to 138. There is
    ''' no column for a fourth entry of any of these kinds.
    ''' </summary>
    Private m_Special_name1Column As DataColumn
    Private m_Special_name2Column As DataColumn
    Private m_Special_name3Column As DataColumn
    ''' <summary>
    ''' Height at ordinal 125 and Weight at 126 are the only Decimal columns, and a value such as
    ''' 170.5 is kept exactly. No unit is stored anywhere in the table, so the unit is whatever the
    ''' code filling the row uses.
    ''' </summary>
    Private m_HeightColumn As DataColumn
    Private m_WeightColumn As DataColumn
    Private m_Blood_rhway_kbnColumn As DataColumn
    Private m_Blood_abway_kbnColumn As DataColumn
    ''' <summary>
    ''' Smoking_flag at 129 and Smoking_detail at 130 are followed by Drinking_flag at 131 and
    ''' Drinking_detail at 132, each pair a nullable Boolean then nullable text. A detail may be
    ''' filled while its flag is DBNull or False, because neither column checks the other.
    ''' </summary>
    Private m_Smoking_flagColumn As DataColumn
    Private m_Smoking_detailColumn As DataColumn
    Private m_Drinking_flagColumn As DataColumn
    Private m_Drinking_detailColumn As DataColumn
    ''' <summary>
    ''' Infection_name1 at ordinal 133 opens the medical block. Three infection slots come first,
    ''' then three allergy slots at 136 to 138, then Infection_remarks at 139 and Medical_history at
    ''' 140, all of them free text.
    ''' </summary>
    Private m_Infection_name1Column As DataColumn
    Private m_Infection_name2Column As DataColumn
    Private m_Infection_name3Column As DataColumn
    Private m_Allergy_name1Column As DataColumn
    Private m_Allergy_name2Column As DataColumn
    Private m_Allergy_name3Column As DataColumn
    Private m_Infection_remarksColumn As DataColumn
    Private m_Medical_historyColumn As DataColumn
    ''' <summary>
    ''' The other-clinic fields alternate time and content: time_1 at 141, content_1 at 142, time_2
    ''' at 143, content_2 at 144. A row can hold at most two such entries.
    ''' </summary>
    Private m_Other_clinic_time_1Column As DataColumn
    Private m_Other_clinic_content_1Column As DataColumn
    Private m_Other_clinic_time_2Column As DataColumn
    Private m_Other_clinic_content_2Column As DataColumn
    ''' <summary>
    ''' Staff_job_name1 at 145 pairs with Staff_name1 at 146, and the second pair takes 147 and 148.
    ''' These four columns come immediately before Reception_date at 149.
    ''' </summary>
    Private m_Staff_job_name1Column As DataColumn
    Private m_Staff_name1Column As DataColumn
    Private m_Staff_job_name2Column As DataColumn
    Private m_Staff_name2Column As DataColumn
    ''' <summary>
    ''' Reception_date at ordinal 149 is required, unlike the dates near it. With the two leading
    ''' ids, the four audit columns and Data_state, it is one of eight columns that must hold a
    ''' value before a row can be added.
    ''' </summary>
    Private m_Reception_dateColumn As DataColumn
    ''' <summary>
    ''' Patient_pconnect_id at ordinal 150 and Patient_pconnect_create_date at 151 form the last
    ''' pair before Base_id. Both are nullable, and neither is tied to Patient_id at ordinal 1.
    ''' </summary>
    Private m_Patient_pconnect_idColumn As DataColumn
    Private m_Patient_pconnect_create_dateColumn As DataColumn
    ''' <summary>
    ''' Base_id at ordinal 152 is the last nullable column in the schema; every column declared
    ''' after it is required.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    ''' <summary>
    ''' Audit fields. All four are required in InitClass.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    ''' <summary>
    ''' Create_user_id at 154 sits between Create_date at 153 and Update_date at 155, and
    ''' Update_user_id follows at 156. None of these four has a DefaultValue, so a new row holds
    ''' DBNull in each until the caller assigns it.
    ''' </summary>
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Data_state at ordinal 157 is the last of the 158 columns and holds an Enums.DataState value.
    ''' It is separate from the DataRow's own RowState, and nothing in this class makes a change to
    ''' one alter the other.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Builds the full column schema through InitClass. The table name set here is the one a
    ''' DataSet uses to hold it.
    ''' </summary>
    Friend Sub New()
        ' The name passed here becomes TableName. A DataSet's table collection rejects a second
        ' table with the same name and namespace by throwing DuplicateNameException, so two
        ' instances made by this constructor can share one DataSet only if one is renamed first.
        MyBase.New("Dental_formula_search_viewTable")
        ' InitClass must run once per instance, because a second call would add columns whose
        ' names already exist and Columns.Add rejects a duplicate name. When it returns, the table
        ' has 158 columns at ordinals 0 to 157, and every field points at one of them.
        InitClass()
    End Sub
    ''' <summary>
    ''' Copies table-level settings from another table. Its columns and rows are not copied, and
    ''' InitClass is not run.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        ' This overload adds no columns and never assigns the m_...Column fields, so every Friend
        ' column accessor returns Nothing on a table built here until columns exist and InitVars
        ' has been called.
        MyBase.New(table.TableName)
        ' The table passed in must belong to a DataSet, because each setting is compared with
        ' table.DataSet. A setting is copied only when the table overrides the DataSet's value. A
        ' table whose CaseSensitive was never set explicitly keeps following its DataSet, and
        ' copying it regardless would pin it to a fixed value.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            ' CaseSensitive decides how string values compare in Select, in sorting and in
            ' constraint checks on this table. With False, the filter Medical_no = 'ab1' also
            ' matches 'AB1'; with True, it matches only the exact case.
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by their culture names, such as "en-US" against "ja-JP". A table
        ' whose culture only mirrors its DataSet's is left to inherit, and only a differing
        ' culture is copied.
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            ' Locale decides culture-dependent string comparison and sort order for this table's
            ' data. Two tables holding the same rows can therefore sort Patient_name_kana
            ' differently if their cultures differ.
            Me.Locale = table.Locale
        End If
        ' Namespace is handled the same way: it is copied only when the source table set its own
        ' value instead of taking the DataSet's.
        If table.Namespace <> table.DataSet.Namespace Then
            ' Namespace is the XML namespace used when the table is written with WriteXml or
            ' WriteXmlSchema. When the source value matches its DataSet's, the property is left
            ' unset, so this table takes whatever namespace the DataSet supplies.
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression have no DataSet-level counterpart here, so
        ' they are copied without a comparison.
        Me.Prefix = table.Prefix
        ' MinimumCapacity is the number of rows that storage is sized for at the start. It is not
        ' a limit, and the table may grow beyond it or hold fewer rows.
        Me.MinimumCapacity = table.MinimumCapacity
        ' DisplayExpression is an expression string and is copied unchanged as text. It refers to
        ' columns by name, so it only means something once columns with those names exist on this
        ' table.
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from designer property grids. This also keeps the row count out of data-binding
    ''' column lists.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            ' Rows.Count includes rows marked Deleted until AcceptChanges runs, so this count can
            ' be higher than the number of readable rows.
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Default property, so table(i) returns the typed row directly.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Dental_formula_search_viewRow
        Get
            ' The index is an ordinal into Rows. An index outside 0 to Count - 1 throws from the
            ' Rows indexer. The cast succeeds because NewRowFromBuilder makes every row of this
            ' table a Dental_formula_search_viewRow.
            Return CType(Me.Rows(index), Dental_formula_search_viewRow)
        End Get
    End Property

    ''' <summary>
    ''' The column accessors are Friend, so only code in this assembly can reach the DataColumn
    ''' objects. Each one returns this instance's field as set by InitClass or InitVars.
    ''' </summary>
    Friend ReadOnly Property Dental_formula_idColumn() As DataColumn
        Get
            ' These accessors let code in this assembly index a row by column object, as in
            ' row(table.Dental_formula_idColumn), with no name lookup and no reliance on ordinal.
            ' A DataRow throws ArgumentException for a column that belongs to another table, so
            ' after Clone each table's accessors must be used only with that table's own rows.
            Return m_Dental_formula_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_nameColumn() As DataColumn
        Get
            Return m_Patient_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return m_Examination_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' The tooth accessors follow the same chart order as the fields. Tooth_18Column.Ordinal is 5,
    ''' and each tooth accessor after it reports an ordinal two higher, up to Tooth_38Column at 67.
    ''' </summary>
    Friend ReadOnly Property Tooth_18Column() As DataColumn
        Get
            Return m_Tooth_18Column
        End Get
    End Property

    ''' <summary>
    ''' Tooth_18_codeColumn.Ordinal is 6. Every code accessor returns the column one ordinal after
    ''' its tooth column, so the value and code of one tooth can be read as ItemArray(n) and
    ''' ItemArray(n + 1).
    ''' </summary>
    Friend ReadOnly Property Tooth_18_codeColumn() As DataColumn
        Get
            Return m_Tooth_18_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_17Column() As DataColumn
        Get
            Return m_Tooth_17Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_17_codeColumn() As DataColumn
        Get
            Return m_Tooth_17_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_16Column() As DataColumn
        Get
            Return m_Tooth_16Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_16_codeColumn() As DataColumn
        Get
            Return m_Tooth_16_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_15Column() As DataColumn
        Get
            Return m_Tooth_15Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_15_codeColumn() As DataColumn
        Get
            Return m_Tooth_15_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_14Column() As DataColumn
        Get
            Return m_Tooth_14Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_14_codeColumn() As DataColumn
        Get
            Return m_Tooth_14_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_13Column() As DataColumn
        Get
            Return m_Tooth_13Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_13_codeColumn() As DataColumn
        Get
            Return m_Tooth_13_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_12Column() As DataColumn
        Get
            Return m_Tooth_12Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_12_codeColumn() As DataColumn
        Get
            Return m_Tooth_12_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_11Column() As DataColumn
        Get
            Return m_Tooth_11Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_11_codeColumn() As DataColumn
        Get
            Return m_Tooth_11_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' Tooth_21Column.Ordinal is 21 because the eight quadrant 1 pairs fill ordinals 5 to 20 and
    ''' quadrant 2 starts straight after. Tooth_21 is the only tooth whose number matches its
    ''' ordinal; Tooth_22, for instance, is at 23.
    ''' </summary>
    Friend ReadOnly Property Tooth_21Column() As DataColumn
        Get
            Return m_Tooth_21Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_21_codeColumn() As DataColumn
        Get
            Return m_Tooth_21_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_22Column() As DataColumn
        Get
            Return m_Tooth_22Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_22_codeColumn() As DataColumn
        Get
            Return m_Tooth_22_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_23Column() As DataColumn
        Get
            Return m_Tooth_23Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_23_codeColumn() As DataColumn
        Get
            Return m_Tooth_23_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_24Column() As DataColumn
        Get
            Return m_Tooth_24Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_24_codeColumn() As DataColumn
        Get
            Return m_Tooth_24_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_25Column() As DataColumn
        Get
            Return m_Tooth_25Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_25_codeColumn() As DataColumn
        Get
            Return m_Tooth_25_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_26Column() As DataColumn
        Get
            Return m_Tooth_26Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_26_codeColumn() As DataColumn
        Get
            Return m_Tooth_26_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_27Column() As DataColumn
        Get
            Return m_Tooth_27Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_27_codeColumn() As DataColumn
        Get
            Return m_Tooth_27_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_28Column() As DataColumn
        Get
            Return m_Tooth_28Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_28_codeColumn() As DataColumn
        Get
            Return m_Tooth_28_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' Tooth_48Column.Ordinal is 37, the first lower jaw column, right after Tooth_28_code at 36.
    ''' </summary>
    Friend ReadOnly Property Tooth_48Column() As DataColumn
        Get
            Return m_Tooth_48Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_48_codeColumn() As DataColumn
        Get
            Return m_Tooth_48_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_47Column() As DataColumn
        Get
            Return m_Tooth_47Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_47_codeColumn() As DataColumn
        Get
            Return m_Tooth_47_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_46Column() As DataColumn
        Get
            Return m_Tooth_46Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_46_codeColumn() As DataColumn
        Get
            Return m_Tooth_46_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_45Column() As DataColumn
        Get
            Return m_Tooth_45Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_45_codeColumn() As DataColumn
        Get
            Return m_Tooth_45_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_44Column() As DataColumn
        Get
            Return m_Tooth_44Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_44_codeColumn() As DataColumn
        Get
            Return m_Tooth_44_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_43Column() As DataColumn
        Get
            Return m_Tooth_43Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_43_codeColumn() As DataColumn
        Get
            Return m_Tooth_43_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_42Column() As DataColumn
        Get
            Return m_Tooth_42Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_42_codeColumn() As DataColumn
        Get
            Return m_Tooth_42_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_41Column() As DataColumn
        Get
            Return m_Tooth_41Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_41_codeColumn() As DataColumn
        Get
            Return m_Tooth_41_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' Tooth_31Column.Ordinal is 53, right after Tooth_41_code at 52. From here the ordinals rise
    ''' with the tooth number, reaching 67 at Tooth_38Column.
    ''' </summary>
    Friend ReadOnly Property Tooth_31Column() As DataColumn
        Get
            Return m_Tooth_31Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_31_codeColumn() As DataColumn
        Get
            Return m_Tooth_31_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_32Column() As DataColumn
        Get
            Return m_Tooth_32Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_32_codeColumn() As DataColumn
        Get
            Return m_Tooth_32_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_33Column() As DataColumn
        Get
            Return m_Tooth_33Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_33_codeColumn() As DataColumn
        Get
            Return m_Tooth_33_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_34Column() As DataColumn
        Get
            Return m_Tooth_34Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_34_codeColumn() As DataColumn
        Get
            Return m_Tooth_34_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_35Column() As DataColumn
        Get
            Return m_Tooth_35Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_35_codeColumn() As DataColumn
        Get
            Return m_Tooth_35_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_36Column() As DataColumn
        Get
            Return m_Tooth_36Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_36_codeColumn() As DataColumn
        Get
            Return m_Tooth_36_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_37Column() As DataColumn
        Get
            Return m_Tooth_37Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_37_codeColumn() As DataColumn
        Get
            Return m_Tooth_37_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Tooth_38Column() As DataColumn
        Get
            Return m_Tooth_38Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_38_codeColumn() As DataColumn
        Get
            Return m_Tooth_38_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the free-text tooth comment column, which sits between the tooth pairs and the gum
    ''' pairs.
    ''' </summary>
    Friend ReadOnly Property Tooth_commentColumn() As DataColumn
        Get
            Return m_Tooth_commentColumn
        End Get
    End Property

    ''' <summary>
    ''' Gum_17_16Column.Ordinal is 70, right after Tooth_comment at 69. The six gum value columns
    ''' take the even ordinals 70 to 80 and their code columns the odd ordinals 71 to 81, the
    ''' opposite parity of the tooth block.
    ''' </summary>
    Friend ReadOnly Property Gum_17_16Column() As DataColumn
        Get
            Return m_Gum_17_16Column
        End Get
    End Property

    Friend ReadOnly Property Gum_17_16_codeColumn() As DataColumn
        Get
            Return m_Gum_17_16_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Gum_11Column() As DataColumn
        Get
            Return m_Gum_11Column
        End Get
    End Property

    Friend ReadOnly Property Gum_11_codeColumn() As DataColumn
        Get
            Return m_Gum_11_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Gum_26_27Column() As DataColumn
        Get
            Return m_Gum_26_27Column
        End Get
    End Property

    Friend ReadOnly Property Gum_26_27_codeColumn() As DataColumn
        Get
            Return m_Gum_26_27_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Gum_47_46Column() As DataColumn
        Get
            Return m_Gum_47_46Column
        End Get
    End Property

    Friend ReadOnly Property Gum_47_46_codeColumn() As DataColumn
        Get
            Return m_Gum_47_46_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Gum_31Column() As DataColumn
        Get
            Return m_Gum_31Column
        End Get
    End Property

    Friend ReadOnly Property Gum_31_codeColumn() As DataColumn
        Get
            Return m_Gum_31_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Gum_36_37Column() As DataColumn
        Get
            Return m_Gum_36_37Column
        End Get
    End Property

    Friend ReadOnly Property Gum_36_37_codeColumn() As DataColumn
        Get
            Return m_Gum_36_37_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the free-text gum comment column, which follows the six gum pairs.
    ''' </summary>
    Friend ReadOnly Property Gum_commentColumn() As DataColumn
        Get
            Return m_Gum_commentColumn
        End Get
    End Property

    ''' <summary>
    ''' Doctor_idColumn.Ordinal is 83. From this accessor down to Base_idColumn at 152, every
    ''' accessor returns a nullable column except Reception_dateColumn.
    ''' </summary>
    Friend ReadOnly Property Doctor_idColumn() As DataColumn
        Get
            Return m_Doctor_idColumn
        End Get
    End Property

    Friend ReadOnly Property Doctor_nameColumn() As DataColumn
        Get
            Return m_Doctor_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Hygienist_idColumn() As DataColumn
        Get
            Return m_Hygienist_idColumn
        End Get
    End Property

    Friend ReadOnly Property Hygienist_nameColumn() As DataColumn
        Get
            Return m_Hygienist_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_name_kanaColumn() As DataColumn
        Get
            Return m_Patient_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Marriage_flagColumn() As DataColumn
        Get
            Return m_Marriage_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_nameColumn() As DataColumn
        Get
            Return m_Birth_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Receipt_nameColumn() As DataColumn
        Get
            Return m_Receipt_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Sex_kbnColumn() As DataColumn
        Get
            Return m_Sex_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_dateColumn() As DataColumn
        Get
            Return m_Birth_dateColumn
        End Get
    End Property

    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return m_AgeColumn
        End Get
    End Property

    Friend ReadOnly Property Home_phoneColumn() As DataColumn
        Get
            Return m_Home_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_home_phone_flagColumn() As DataColumn
        Get
            Return m_Contactable_home_phone_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mobile_phoneColumn() As DataColumn
        Get
            Return m_Mobile_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_mobile_phone_flagColumn() As DataColumn
        Get
            Return m_Contactable_mobile_phone_flagColumn
        End Get
    End Property

    Friend ReadOnly Property FaxColumn() As DataColumn
        Get
            Return m_FaxColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_fax_flagColumn() As DataColumn
        Get
            Return m_Contactable_fax_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Call_by_kbnColumn() As DataColumn
        Get
            Return m_Call_by_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Call_by_memoColumn() As DataColumn
        Get
            Return m_Call_by_memoColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personalColumn() As DataColumn
        Get
            Return m_Mail_personalColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personal_allowed_flagColumn() As DataColumn
        Get
            Return m_Mail_personal_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobileColumn() As DataColumn
        Get
            Return m_Mail_mobileColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobile_allowed_flagColumn() As DataColumn
        Get
            Return m_Mail_mobile_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_homeColumn() As DataColumn
        Get
            Return m_Zip_code_homeColumn
        End Get
    End Property

    Friend ReadOnly Property Address_home1Column() As DataColumn
        Get
            Return m_Address_home1Column
        End Get
    End Property

    Friend ReadOnly Property Address_home2Column() As DataColumn
        Get
            Return m_Address_home2Column
        End Get
    End Property

    Friend ReadOnly Property Dm_home_flagColumn() As DataColumn
        Get
            Return m_Dm_home_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Other_nameColumn() As DataColumn
        Get
            Return m_Other_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_otherColumn() As DataColumn
        Get
            Return m_Zip_code_otherColumn
        End Get
    End Property

    Friend ReadOnly Property Address_other1Column() As DataColumn
        Get
            Return m_Address_other1Column
        End Get
    End Property

    Friend ReadOnly Property Address_other2Column() As DataColumn
        Get
            Return m_Address_other2Column
        End Get
    End Property

    Friend ReadOnly Property Dm_other_flagColumn() As DataColumn
        Get
            Return m_Dm_other_flagColumn
        End Get
    End Property

    Friend ReadOnly Property First_visit_dateColumn() As DataColumn
        Get
            Return m_First_visit_dateColumn
        End Get
    End Property

    Friend ReadOnly Property PrecautionsColumn() As DataColumn
        Get
            Return m_PrecautionsColumn
        End Get
    End Property

    Friend ReadOnly Property Occupation_nameColumn() As DataColumn
        Get
            Return m_Occupation_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Death_flagColumn() As DataColumn
        Get
            Return m_Death_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Death_dateColumn() As DataColumn
        Get
            Return m_Death_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Point_member_flagColumn() As DataColumn
        Get
            Return m_Point_member_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Introduce_nameColumn() As DataColumn
        Get
            Return m_Introduce_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Special_name1Column() As DataColumn
        Get
            Return m_Special_name1Column
        End Get
    End Property

    Friend ReadOnly Property Special_name2Column() As DataColumn
        Get
            Return m_Special_name2Column
        End Get
    End Property

    Friend ReadOnly Property Special_name3Column() As DataColumn
        Get
            Return m_Special_name3Column
        End Get
    End Property

    Friend ReadOnly Property HeightColumn() As DataColumn
        Get
            Return m_HeightColumn
        End Get
    End Property

    Friend ReadOnly Property WeightColumn() As DataColumn
        Get
            Return m_WeightColumn
        End Get
    End Property

    Friend ReadOnly Property Blood_rhway_kbnColumn() As DataColumn
        Get
            Return m_Blood_rhway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Blood_abway_kbnColumn() As DataColumn
        Get
            Return m_Blood_abway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Smoking_flagColumn() As DataColumn
        Get
            Return m_Smoking_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Smoking_detailColumn() As DataColumn
        Get
            Return m_Smoking_detailColumn
        End Get
    End Property

    Friend ReadOnly Property Drinking_flagColumn() As DataColumn
        Get
            Return m_Drinking_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Drinking_detailColumn() As DataColumn
        Get
            Return m_Drinking_detailColumn
        End Get
    End Property

    Friend ReadOnly Property Infection_name1Column() As DataColumn
        Get
            Return m_Infection_name1Column
        End Get
    End Property

    Friend ReadOnly Property Infection_name2Column() As DataColumn
        Get
            Return m_Infection_name2Column
        End Get
    End Property

    Friend ReadOnly Property Infection_name3Column() As DataColumn
        Get
            Return m_Infection_name3Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name1Column() As DataColumn
        Get
            Return m_Allergy_name1Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name2Column() As DataColumn
        Get
            Return m_Allergy_name2Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name3Column() As DataColumn
        Get
            Return m_Allergy_name3Column
        End Get
    End Property

    Friend ReadOnly Property Infection_remarksColumn() As DataColumn
        Get
            Return m_Infection_remarksColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_historyColumn() As DataColumn
        Get
            Return m_Medical_historyColumn
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_time_1Column() As DataColumn
        Get
            Return m_Other_clinic_time_1Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_1Column() As DataColumn
        Get
            Return m_Other_clinic_content_1Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_time_2Column() As DataColumn
        Get
            Return m_Other_clinic_time_2Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_2Column() As DataColumn
        Get
            Return m_Other_clinic_content_2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name1Column() As DataColumn
        Get
            Return m_Staff_job_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name1Column() As DataColumn
        Get
            Return m_Staff_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name2Column() As DataColumn
        Get
            Return m_Staff_job_name2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name2Column() As DataColumn
        Get
            Return m_Staff_name2Column
        End Get
    End Property

    ''' <summary>
    ''' Reception_dateColumn reports AllowDBNull False, so a grid or editor that reads this property
    ''' treats it as required. Examination_dateColumn, by contrast, reports True.
    ''' </summary>
    Friend ReadOnly Property Reception_dateColumn() As DataColumn
        Get
            Return m_Reception_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_pconnect_idColumn() As DataColumn
        Get
            Return m_Patient_pconnect_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_pconnect_create_dateColumn() As DataColumn
        Get
            Return m_Patient_pconnect_create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Create_dateColumn through Update_user_idColumn return the four audit columns at ordinals 153
    ''' to 156, and each of them reports AllowDBNull False.
    ''' </summary>
    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the required Data_state column, the last column of the schema.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Adding sets the row's RowState to Added and raises RowChanging then RowChanged with action
    ''' Add, through the overrides below. Passing Nothing throws ArgumentNullException. If the table
    ''' has a PrimaryKey and another row already holds the same key, Rows.Add throws
    ''' ConstraintException and the row stays detached.
    ''' </summary>
    Public Sub AddDental_formula_search_viewRow(ByVal row As Dental_formula_search_viewRow)
        ' The row must be detached, as when made by this table's NewRow or
        ' NewDental_formula_search_viewRow. A row already in this or another table is rejected
        ' with ArgumentException. Rows.Add also enforces AllowDBNull on the required columns.
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Looks up one examination row by its chart id.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal dental_formula_id As Integer) As Dental_formula_search_viewRow
        ' Rows.Find searches on the table's PrimaryKey. It needs a key of exactly one column that
        ' accepts this Integer, and with no primary key set it throws MissingPrimaryKeyException.
        ' When no row has the id, Find returns Nothing and the CType passes Nothing through, so
        ' callers must check for Nothing.
        Return CType(Me.Rows.Find(New Object() {dental_formula_id}), Dental_formula_search_viewRow)
    End Function

    ''' <summary>
    ''' Implements IEnumerable so For Each can be used on the table itself, not only on Rows.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Enumerates Rows directly, so For Each over the table also yields rows marked Deleted.
        ' Reading a field from such a row throws DeletedRowInaccessibleException.
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' The clone has the same 158 columns but no rows. Its return type is DataTable to match the
    ''' base method, so callers cast the result back to Dental_formula_search_viewTable to reach the
    ''' typed members.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone gets its new instance from the CreateInstance override below, which is what
        ' lets this CType succeed. If that instance were a plain DataTable, the cast would throw
        ' InvalidCastException.
        Dim cln As Dental_formula_search_viewTable = CType(MyBase.Clone, Dental_formula_search_viewTable)
        ' MyBase.Clone builds the copy through CreateInstance, then copies the schema onto it.
        ' InitVars then looks the columns up by name and points the clone's fields at its columns.
        ' After Clone returns, the clone's accessor properties refer to the clone's columns, and
        ' this table's to its own.
        cln.InitVars()
        ' The returned clone belongs to no DataSet. Passing it to the second constructor before it
        ' is added to one would fail there, because that constructor reads table.DataSet.
        Return cln
    End Function

    ''' <summary>
    ''' The parameterless constructor runs InitClass, so the instance handed back already has all
    ''' 158 columns with this class's types and nullability, and its fields already point at its own
    ''' columns.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        ' Clone and Copy call this to build the empty copy. Returning this typed class keeps
        ' copies typed, so the CType in Clone succeeds.
        Return New Dental_formula_search_viewTable
    End Function

    ''' <summary>
    ''' Repoints the column fields to the columns of this instance, found by name. It must
    ''' run after columns exist, as Clone does it after copying the schema.
    ''' </summary>
    Friend Sub InitVars()
        ' Every name looked up here must match the name given in InitClass character for
        ' character. Columns(name) returns Nothing for an unknown name, and the field then stays
        ' Nothing without any error. Renaming a column in one method means renaming it in the
        ' other.
        m_Dental_formula_idColumn = MyBase.Columns("Dental_formula_id")
        ' InitVars only reads Columns and assigns fields; it never adds, removes or changes a
        ' column. Calling it again is harmless and leaves each field on the same column object as
        ' before.
        m_Patient_idColumn = MyBase.Columns("Patient_id")
        m_Medical_noColumn = MyBase.Columns("Medical_no")
        m_Patient_nameColumn = MyBase.Columns("Patient_name")
        m_Examination_dateColumn = MyBase.Columns("Examination_date")
        ' The lookup goes by name, so the field finds Tooth_18 wherever it sits. In a table built
        ' by InitClass that is ordinal 5, but the line gives the same result for a table whose
        ' columns arrived in another order, as long as the names match.
        m_Tooth_18Column = MyBase.Columns("Tooth_18")
        m_Tooth_18_codeColumn = MyBase.Columns("Tooth_18_code")
        m_Tooth_17Column = MyBase.Columns("Tooth_17")
        m_Tooth_17_codeColumn = MyBase.Columns("Tooth_17_code")
        m_Tooth_16Column = MyBase.Columns("Tooth_16")
        m_Tooth_16_codeColumn = MyBase.Columns("Tooth_16_code")
        m_Tooth_15Column = MyBase.Columns("Tooth_15")
        m_Tooth_15_codeColumn = MyBase.Columns("Tooth_15_code")
        m_Tooth_14Column = MyBase.Columns("Tooth_14")
        m_Tooth_14_codeColumn = MyBase.Columns("Tooth_14_code")
        m_Tooth_13Column = MyBase.Columns("Tooth_13")
        m_Tooth_13_codeColumn = MyBase.Columns("Tooth_13_code")
        m_Tooth_12Column = MyBase.Columns("Tooth_12")
        m_Tooth_12_codeColumn = MyBase.Columns("Tooth_12_code")
        m_Tooth_11Column = MyBase.Columns("Tooth_11")
        m_Tooth_11_codeColumn = MyBase.Columns("Tooth_11_code")
        m_Tooth_21Column = MyBase.Columns("Tooth_21")
        m_Tooth_21_codeColumn = MyBase.Columns("Tooth_21_code")
        m_Tooth_22Column = MyBase.Columns("Tooth_22")
        m_Tooth_22_codeColumn = MyBase.Columns("Tooth_22_code")
        m_Tooth_23Column = MyBase.Columns("Tooth_23")
        m_Tooth_23_codeColumn = MyBase.Columns("Tooth_23_code")
        m_Tooth_24Column = MyBase.Columns("Tooth_24")
        m_Tooth_24_codeColumn = MyBase.Columns("Tooth_24_code")
        m_Tooth_25Column = MyBase.Columns("Tooth_25")
        m_Tooth_25_codeColumn = MyBase.Columns("Tooth_25_code")
        m_Tooth_26Column = MyBase.Columns("Tooth_26")
        m_Tooth_26_codeColumn = MyBase.Columns("Tooth_26_code")
        m_Tooth_27Column = MyBase.Columns("Tooth_27")
        m_Tooth_27_codeColumn = MyBase.Columns("Tooth_27_code")
        m_Tooth_28Column = MyBase.Columns("Tooth_28")
        m_Tooth_28_codeColumn = MyBase.Columns("Tooth_28_code")
        m_Tooth_48Column = MyBase.Columns("Tooth_48")
        m_Tooth_48_codeColumn = MyBase.Columns("Tooth_48_code")
        m_Tooth_47Column = MyBase.Columns("Tooth_47")
        m_Tooth_47_codeColumn = MyBase.Columns("Tooth_47_code")
        m_Tooth_46Column = MyBase.Columns("Tooth_46")
        m_Tooth_46_codeColumn = MyBase.Columns("Tooth_46_code")
        m_Tooth_45Column = MyBase.Columns("Tooth_45")
        m_Tooth_45_codeColumn = MyBase.Columns("Tooth_45_code")
        m_Tooth_44Column = MyBase.Columns("Tooth_44")
        m_Tooth_44_codeColumn = MyBase.Columns("Tooth_44_code")
        m_Tooth_43Column = MyBase.Columns("Tooth_43")
        m_Tooth_43_codeColumn = MyBase.Columns("Tooth_43_code")
        m_Tooth_42Column = MyBase.Columns("Tooth_42")
        m_Tooth_42_codeColumn = MyBase.Columns("Tooth_42_code")
        m_Tooth_41Column = MyBase.Columns("Tooth_41")
        m_Tooth_41_codeColumn = MyBase.Columns("Tooth_41_code")
        m_Tooth_31Column = MyBase.Columns("Tooth_31")
        m_Tooth_31_codeColumn = MyBase.Columns("Tooth_31_code")
        m_Tooth_32Column = MyBase.Columns("Tooth_32")
        m_Tooth_32_codeColumn = MyBase.Columns("Tooth_32_code")
        m_Tooth_33Column = MyBase.Columns("Tooth_33")
        m_Tooth_33_codeColumn = MyBase.Columns("Tooth_33_code")
        m_Tooth_34Column = MyBase.Columns("Tooth_34")
        m_Tooth_34_codeColumn = MyBase.Columns("Tooth_34_code")
        m_Tooth_35Column = MyBase.Columns("Tooth_35")
        m_Tooth_35_codeColumn = MyBase.Columns("Tooth_35_code")
        m_Tooth_36Column = MyBase.Columns("Tooth_36")
        m_Tooth_36_codeColumn = MyBase.Columns("Tooth_36_code")
        m_Tooth_37Column = MyBase.Columns("Tooth_37")
        m_Tooth_37_codeColumn = MyBase.Columns("Tooth_37_code")
        m_Tooth_38Column = MyBase.Columns("Tooth_38")
        m_Tooth_38_codeColumn = MyBase.Columns("Tooth_38_code")
        ' Tooth_comment and Gum_comment bracket the gum block here exactly as in InitClass. The
        ' lookup order does not matter, only the names.
        m_Tooth_commentColumn = MyBase.Columns("Tooth_comment")
        ' The gum lookups must use the full names that carry both tooth numbers, such as
        ' Gum_17_16. A lookup of Gum_17 alone would match no column.
        m_Gum_17_16Column = MyBase.Columns("Gum_17_16")
        m_Gum_17_16_codeColumn = MyBase.Columns("Gum_17_16_code")
        m_Gum_11Column = MyBase.Columns("Gum_11")
        m_Gum_11_codeColumn = MyBase.Columns("Gum_11_code")
        m_Gum_26_27Column = MyBase.Columns("Gum_26_27")
        m_Gum_26_27_codeColumn = MyBase.Columns("Gum_26_27_code")
        m_Gum_47_46Column = MyBase.Columns("Gum_47_46")
        m_Gum_47_46_codeColumn = MyBase.Columns("Gum_47_46_code")
        m_Gum_31Column = MyBase.Columns("Gum_31")
        m_Gum_31_codeColumn = MyBase.Columns("Gum_31_code")
        m_Gum_36_37Column = MyBase.Columns("Gum_36_37")
        m_Gum_36_37_codeColumn = MyBase.Columns("Gum_36_37_code")
        m_Gum_commentColumn = MyBase.Columns("Gum_comment")
        m_Doctor_idColumn = MyBase.Columns("Doctor_id")
        m_Doctor_nameColumn = MyBase.Columns("Doctor_name")
        m_Hygienist_idColumn = MyBase.Columns("Hygienist_id")
        m_Hygienist_nameColumn = MyBase.Columns("Hygienist_name")
        m_Patient_name_kanaColumn = MyBase.Columns("Patient_name_kana")
        m_Marriage_flagColumn = MyBase.Columns("Marriage_flag")
        m_Birth_nameColumn = MyBase.Columns("Birth_name")
        m_Receipt_nameColumn = MyBase.Columns("Receipt_name")
        ' The lookup checks only the name, not DataType. A column named Sex_kbn of some other type
        ' would still be assigned to this field; the Enums.Sex type is certain only for columns
        ' that InitClass created.
        m_Sex_kbnColumn = MyBase.Columns("Sex_kbn")
        m_Birth_dateColumn = MyBase.Columns("Birth_date")
        m_AgeColumn = MyBase.Columns("Age")
        m_Home_phoneColumn = MyBase.Columns("Home_phone")
        m_Contactable_home_phone_flagColumn = MyBase.Columns("Contactable_home_phone_flag")
        m_Mobile_phoneColumn = MyBase.Columns("Mobile_phone")
        m_Contactable_mobile_phone_flagColumn = MyBase.Columns("Contactable_mobile_phone_flag")
        m_FaxColumn = MyBase.Columns("Fax")
        m_Contactable_fax_flagColumn = MyBase.Columns("Contactable_fax_flag")
        m_Call_by_kbnColumn = MyBase.Columns("Call_by_kbn")
        m_Call_by_memoColumn = MyBase.Columns("Call_by_memo")
        m_Mail_personalColumn = MyBase.Columns("Mail_personal")
        m_Mail_personal_allowed_flagColumn = MyBase.Columns("Mail_personal_allowed_flag")
        m_Mail_mobileColumn = MyBase.Columns("Mail_mobile")
        m_Mail_mobile_allowed_flagColumn = MyBase.Columns("Mail_mobile_allowed_flag")
        m_Zip_code_homeColumn = MyBase.Columns("Zip_code_home")
        m_Address_home1Column = MyBase.Columns("Address_home1")
        m_Address_home2Column = MyBase.Columns("Address_home2")
        m_Dm_home_flagColumn = MyBase.Columns("Dm_home_flag")
        m_Other_nameColumn = MyBase.Columns("Other_name")
        m_Zip_code_otherColumn = MyBase.Columns("Zip_code_other")
        m_Address_other1Column = MyBase.Columns("Address_other1")
        m_Address_other2Column = MyBase.Columns("Address_other2")
        m_Dm_other_flagColumn = MyBase.Columns("Dm_other_flag")
        m_First_visit_dateColumn = MyBase.Columns("First_visit_date")
        m_PrecautionsColumn = MyBase.Columns("Precautions")
        m_Occupation_nameColumn = MyBase.Columns("Occupation_name")
        m_Death_flagColumn = MyBase.Columns("Death_flag")
        m_Death_dateColumn = MyBase.Columns("Death_date")
        m_Point_member_flagColumn = MyBase.Columns("Point_member_flag")
        m_Introduce_nameColumn = MyBase.Columns("Introduce_name")
        m_Special_name1Column = MyBase.Columns("Special_name1")
        m_Special_name2Column = MyBase.Columns("Special_name2")
        m_Special_name3Column = MyBase.Columns("Special_name3")
        m_HeightColumn = MyBase.Columns("Height")
        m_WeightColumn = MyBase.Columns("Weight")
        m_Blood_rhway_kbnColumn = MyBase.Columns("Blood_rhway_kbn")
        m_Blood_abway_kbnColumn = MyBase.Columns("Blood_abway_kbn")
        m_Smoking_flagColumn = MyBase.Columns("Smoking_flag")
        m_Smoking_detailColumn = MyBase.Columns("Smoking_detail")
        m_Drinking_flagColumn = MyBase.Columns("Drinking_flag")
        m_Drinking_detailColumn = MyBase.Columns("Drinking_detail")
        m_Infection_name1Column = MyBase.Columns("Infection_name1")
        m_Infection_name2Column = MyBase.Columns("Infection_name2")
        m_Infection_name3Column = MyBase.Columns("Infection_name3")
        m_Allergy_name1Column = MyBase.Columns("Allergy_name1")
        m_Allergy_name2Column = MyBase.Columns("Allergy_name2")
        m_Allergy_name3Column = MyBase.Columns("Allergy_name3")
        m_Infection_remarksColumn = MyBase.Columns("Infection_remarks")
        m_Medical_historyColumn = MyBase.Columns("Medical_history")
        m_Other_clinic_time_1Column = MyBase.Columns("Other_clinic_time_1")
        m_Other_clinic_content_1Column = MyBase.Columns("Other_clinic_content_1")
        m_Other_clinic_time_2Column = MyBase.Columns("Other_clinic_time_2")
        m_Other_clinic_content_2Column = MyBase.Columns("Other_clinic_content_2")
        m_Staff_job_name1Column = MyBase.Columns("Staff_job_name1")
        m_Staff_name1Column = MyBase.Columns("Staff_name1")
        m_Staff_job_name2Column = MyBase.Columns("Staff_job_name2")
        m_Staff_name2Column = MyBase.Columns("Staff_name2")
        ' Reception_date is looked up like every other column. InitVars does not reapply
        ' AllowDBNull or any other setting, so the nullability seen through this field is whatever
        ' the column already carries.
        m_Reception_dateColumn = MyBase.Columns("Reception_date")
        m_Patient_pconnect_idColumn = MyBase.Columns("Patient_pconnect_id")
        m_Patient_pconnect_create_dateColumn = MyBase.Columns("Patient_pconnect_create_date")
        m_Base_idColumn = MyBase.Columns("Base_id")
        ' The four audit lookups run in ordinal order, Create_date at 153 through Update_user_id
        ' at 156, which leaves only Data_state at 157 after them.
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        ' Data_state is the last lookup. A column added to InitClass needs a matching line here,
        ' or its field does not point at the clone's column after Clone.
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates every column, adds it to Columns, and sets nullability and caption. Each caption
    ''' equals its column name, so bound grids show the raw names as headers.
    ''' </summary>
    Friend Sub InitClass()
        ' Columns are added in the order they appear here, and that order fixes each column's
        ' ordinal. ItemArray positions, including the single 0 written by the parameterless Add
        ' method, depend on it. Inserting a column above this one shifts every ordinal.
        m_Dental_formula_idColumn = New DataColumn("Dental_formula_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Columns.Add ties the column to this table and gives it ordinal 0. A DataColumn can
        ' belong to only one table, so each instance of this class creates its own set of 158
        ' column objects here instead of sharing them.
        MyBase.Columns.Add(m_Dental_formula_idColumn)
        ' The chart id may not be DBNull. Rows.Add rejects a row in which it is missing.
        m_Dental_formula_idColumn.AllowDBNull = False
        ' An unset Caption already reads back as the column name. Assigning it explicitly fixes
        ' the text, so a later change to ColumnName would no longer change the header shown in a
        ' bound grid.
        m_Dental_formula_idColumn.Caption = "Dental_formula_id"
        ' The four-argument constructor takes the column name, its type, an expression and a
        ' mapping. Passing Nothing as the expression keeps this an ordinary stored column rather
        ' than a computed one, and MappingType.Element writes it as a child element, not an
        ' attribute, when the table is serialized to XML. Every column below is built the same
        ' way.
        m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Patient_id takes ordinal 1. With Dental_formula_id at 0, the two required ids are the
        ' first two entries of every row's ItemArray.
        MyBase.Columns.Add(m_Patient_idColumn)
        ' Every examination row must name its patient. Unlike Medical_no and the name columns,
        ' this id can never be DBNull.
        m_Patient_idColumn.AllowDBNull = False
        m_Patient_idColumn.Caption = "Patient_id"
        ' Medical_no is a String, so leading zeros and non-digit characters are kept as entered.
        m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Medical_no takes ordinal 2. AllowDBNull is already True by default on a new DataColumn,
        ' so setting it explicitly here and on every other nullable column states the rule without
        ' changing behavior.
        MyBase.Columns.Add(m_Medical_noColumn)
        m_Medical_noColumn.AllowDBNull = True
        m_Medical_noColumn.Caption = "Medical_no"
        ' Patient_name takes ordinal 3. No MaxLength is set on it or on any other String column
        ' here, so text of any length is accepted in memory, whatever limit a data source may
        ' have.
        m_Patient_nameColumn = New DataColumn("Patient_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_nameColumn)
        m_Patient_nameColumn.AllowDBNull = True
        m_Patient_nameColumn.Caption = "Patient_name"
        ' Examination_date may be DBNull, even though the row describes an examination.
        m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        ' Examination_date takes ordinal 4. A Date column stores a full DateTime, so a value such
        ' as 10:30 on the day of the visit keeps its time part, because nothing here removes the
        ' time.
        MyBase.Columns.Add(m_Examination_dateColumn)
        m_Examination_dateColumn.AllowDBNull = True
        m_Examination_dateColumn.Caption = "Examination_date"
        ' Each tooth has two columns: an Integer finding and a String code. Both may be DBNull
        ' independently, so one can be set without the other.
        m_Tooth_18Column = New DataColumn("Tooth_18", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Tooth_18 takes ordinal 5, the first of the 64 tooth columns. A column added anywhere
        ' above this line would shift every tooth ordinal up by one, and code that reads teeth by
        ' ItemArray position would then read the wrong cells.
        MyBase.Columns.Add(m_Tooth_18Column)
        m_Tooth_18Column.AllowDBNull = True
        m_Tooth_18Column.Caption = "Tooth_18"
        ' Tooth_18_code takes ordinal 6. As a String column, it keeps any leading zeros or letters
        ' in a code exactly as stored, which the Integer column beside it cannot hold.
        m_Tooth_18_codeColumn = New DataColumn("Tooth_18_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_18_codeColumn)
        m_Tooth_18_codeColumn.AllowDBNull = True
        m_Tooth_18_codeColumn.Caption = "Tooth_18_code"
        m_Tooth_17Column = New DataColumn("Tooth_17", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_17Column)
        m_Tooth_17Column.AllowDBNull = True
        m_Tooth_17Column.Caption = "Tooth_17"
        m_Tooth_17_codeColumn = New DataColumn("Tooth_17_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_17_codeColumn)
        m_Tooth_17_codeColumn.AllowDBNull = True
        m_Tooth_17_codeColumn.Caption = "Tooth_17_code"
        m_Tooth_16Column = New DataColumn("Tooth_16", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_16Column)
        m_Tooth_16Column.AllowDBNull = True
        m_Tooth_16Column.Caption = "Tooth_16"
        m_Tooth_16_codeColumn = New DataColumn("Tooth_16_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_16_codeColumn)
        m_Tooth_16_codeColumn.AllowDBNull = True
        m_Tooth_16_codeColumn.Caption = "Tooth_16_code"
        m_Tooth_15Column = New DataColumn("Tooth_15", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_15Column)
        m_Tooth_15Column.AllowDBNull = True
        m_Tooth_15Column.Caption = "Tooth_15"
        m_Tooth_15_codeColumn = New DataColumn("Tooth_15_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_15_codeColumn)
        m_Tooth_15_codeColumn.AllowDBNull = True
        m_Tooth_15_codeColumn.Caption = "Tooth_15_code"
        m_Tooth_14Column = New DataColumn("Tooth_14", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_14Column)
        m_Tooth_14Column.AllowDBNull = True
        m_Tooth_14Column.Caption = "Tooth_14"
        m_Tooth_14_codeColumn = New DataColumn("Tooth_14_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_14_codeColumn)
        m_Tooth_14_codeColumn.AllowDBNull = True
        m_Tooth_14_codeColumn.Caption = "Tooth_14_code"
        m_Tooth_13Column = New DataColumn("Tooth_13", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_13Column)
        m_Tooth_13Column.AllowDBNull = True
        m_Tooth_13Column.Caption = "Tooth_13"
        m_Tooth_13_codeColumn = New DataColumn("Tooth_13_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_13_codeColumn)
        m_Tooth_13_codeColumn.AllowDBNull = True
        m_Tooth_13_codeColumn.Caption = "Tooth_13_code"
        m_Tooth_12Column = New DataColumn("Tooth_12", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_12Column)
        m_Tooth_12Column.AllowDBNull = True
        m_Tooth_12Column.Caption = "Tooth_12"
        m_Tooth_12_codeColumn = New DataColumn("Tooth_12_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_12_codeColumn)
        m_Tooth_12_codeColumn.AllowDBNull = True
        m_Tooth_12_codeColumn.Caption = "Tooth_12_code"
        ' Tooth_11 takes ordinal 19 and its code 20, closing quadrant 1 with eight pairs that span
        ' ordinals 5 to 20.
        m_Tooth_11Column = New DataColumn("Tooth_11", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_11Column)
        m_Tooth_11Column.AllowDBNull = True
        m_Tooth_11Column.Caption = "Tooth_11"
        m_Tooth_11_codeColumn = New DataColumn("Tooth_11_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_11_codeColumn)
        m_Tooth_11_codeColumn.AllowDBNull = True
        m_Tooth_11_codeColumn.Caption = "Tooth_11_code"
        ' Tooth_21 takes ordinal 21. From here quadrant 2 counts upward, so Tooth_22 lands at 23
        ' and Tooth_28 at 35.
        m_Tooth_21Column = New DataColumn("Tooth_21", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_21Column)
        m_Tooth_21Column.AllowDBNull = True
        m_Tooth_21Column.Caption = "Tooth_21"
        m_Tooth_21_codeColumn = New DataColumn("Tooth_21_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_21_codeColumn)
        m_Tooth_21_codeColumn.AllowDBNull = True
        m_Tooth_21_codeColumn.Caption = "Tooth_21_code"
        m_Tooth_22Column = New DataColumn("Tooth_22", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_22Column)
        m_Tooth_22Column.AllowDBNull = True
        m_Tooth_22Column.Caption = "Tooth_22"
        m_Tooth_22_codeColumn = New DataColumn("Tooth_22_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_22_codeColumn)
        m_Tooth_22_codeColumn.AllowDBNull = True
        m_Tooth_22_codeColumn.Caption = "Tooth_22_code"
        m_Tooth_23Column = New DataColumn("Tooth_23", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_23Column)
        m_Tooth_23Column.AllowDBNull = True
        m_Tooth_23Column.Caption = "Tooth_23"
        m_Tooth_23_codeColumn = New DataColumn("Tooth_23_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_23_codeColumn)
        m_Tooth_23_codeColumn.AllowDBNull = True
        m_Tooth_23_codeColumn.Caption = "Tooth_23_code"
        m_Tooth_24Column = New DataColumn("Tooth_24", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_24Column)
        m_Tooth_24Column.AllowDBNull = True
        m_Tooth_24Column.Caption = "Tooth_24"
        m_Tooth_24_codeColumn = New DataColumn("Tooth_24_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_24_codeColumn)
        m_Tooth_24_codeColumn.AllowDBNull = True
        m_Tooth_24_codeColumn.Caption = "Tooth_24_code"
        m_Tooth_25Column = New DataColumn("Tooth_25", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_25Column)
        m_Tooth_25Column.AllowDBNull = True
        m_Tooth_25Column.Caption = "Tooth_25"
        m_Tooth_25_codeColumn = New DataColumn("Tooth_25_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_25_codeColumn)
        m_Tooth_25_codeColumn.AllowDBNull = True
        m_Tooth_25_codeColumn.Caption = "Tooth_25_code"
        m_Tooth_26Column = New DataColumn("Tooth_26", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_26Column)
        m_Tooth_26Column.AllowDBNull = True
        m_Tooth_26Column.Caption = "Tooth_26"
        m_Tooth_26_codeColumn = New DataColumn("Tooth_26_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_26_codeColumn)
        m_Tooth_26_codeColumn.AllowDBNull = True
        m_Tooth_26_codeColumn.Caption = "Tooth_26_code"
        m_Tooth_27Column = New DataColumn("Tooth_27", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_27Column)
        m_Tooth_27Column.AllowDBNull = True
        m_Tooth_27Column.Caption = "Tooth_27"
        m_Tooth_27_codeColumn = New DataColumn("Tooth_27_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_27_codeColumn)
        m_Tooth_27_codeColumn.AllowDBNull = True
        m_Tooth_27_codeColumn.Caption = "Tooth_27_code"
        ' Tooth_28 at 35, with its code at 36, is the last upper jaw pair; the 32 upper columns
        ' span 5 to 36.
        m_Tooth_28Column = New DataColumn("Tooth_28", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_28Column)
        m_Tooth_28Column.AllowDBNull = True
        m_Tooth_28Column.Caption = "Tooth_28"
        m_Tooth_28_codeColumn = New DataColumn("Tooth_28_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_28_codeColumn)
        m_Tooth_28_codeColumn.AllowDBNull = True
        m_Tooth_28_codeColumn.Caption = "Tooth_28_code"
        ' The lower jaw starts at 48 and counts down to 41, then continues with 31 up to 38. This
        ' mirrors the upper jaw's 18-to-11 then 21-to-28 sequence, so the column ordinals read as
        ' a chart and not in numeric order.
        m_Tooth_48Column = New DataColumn("Tooth_48", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Tooth_48 takes ordinal 37. The lower jaw then fills 32 columns, 37 to 68, in the same
        ' value-then-code pattern.
        MyBase.Columns.Add(m_Tooth_48Column)
        m_Tooth_48Column.AllowDBNull = True
        m_Tooth_48Column.Caption = "Tooth_48"
        m_Tooth_48_codeColumn = New DataColumn("Tooth_48_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_48_codeColumn)
        m_Tooth_48_codeColumn.AllowDBNull = True
        m_Tooth_48_codeColumn.Caption = "Tooth_48_code"
        m_Tooth_47Column = New DataColumn("Tooth_47", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_47Column)
        m_Tooth_47Column.AllowDBNull = True
        m_Tooth_47Column.Caption = "Tooth_47"
        m_Tooth_47_codeColumn = New DataColumn("Tooth_47_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_47_codeColumn)
        m_Tooth_47_codeColumn.AllowDBNull = True
        m_Tooth_47_codeColumn.Caption = "Tooth_47_code"
        m_Tooth_46Column = New DataColumn("Tooth_46", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_46Column)
        m_Tooth_46Column.AllowDBNull = True
        m_Tooth_46Column.Caption = "Tooth_46"
        m_Tooth_46_codeColumn = New DataColumn("Tooth_46_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_46_codeColumn)
        m_Tooth_46_codeColumn.AllowDBNull = True
        m_Tooth_46_codeColumn.Caption = "Tooth_46_code"
        m_Tooth_45Column = New DataColumn("Tooth_45", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_45Column)
        m_Tooth_45Column.AllowDBNull = True
        m_Tooth_45Column.Caption = "Tooth_45"
        m_Tooth_45_codeColumn = New DataColumn("Tooth_45_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_45_codeColumn)
        m_Tooth_45_codeColumn.AllowDBNull = True
        m_Tooth_45_codeColumn.Caption = "Tooth_45_code"
        m_Tooth_44Column = New DataColumn("Tooth_44", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_44Column)
        m_Tooth_44Column.AllowDBNull = True
        m_Tooth_44Column.Caption = "Tooth_44"
        m_Tooth_44_codeColumn = New DataColumn("Tooth_44_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_44_codeColumn)
        m_Tooth_44_codeColumn.AllowDBNull = True
        m_Tooth_44_codeColumn.Caption = "Tooth_44_code"
        m_Tooth_43Column = New DataColumn("Tooth_43", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_43Column)
        m_Tooth_43Column.AllowDBNull = True
        m_Tooth_43Column.Caption = "Tooth_43"
        m_Tooth_43_codeColumn = New DataColumn("Tooth_43_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_43_codeColumn)
        m_Tooth_43_codeColumn.AllowDBNull = True
        m_Tooth_43_codeColumn.Caption = "Tooth_43_code"
        m_Tooth_42Column = New DataColumn("Tooth_42", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_42Column)
        m_Tooth_42Column.AllowDBNull = True
        m_Tooth_42Column.Caption = "Tooth_42"
        m_Tooth_42_codeColumn = New DataColumn("Tooth_42_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_42_codeColumn)
        m_Tooth_42_codeColumn.AllowDBNull = True
        m_Tooth_42_codeColumn.Caption = "Tooth_42_code"
        ' Tooth_41 takes ordinal 51 and its code 52, the end of quadrant 4.
        m_Tooth_41Column = New DataColumn("Tooth_41", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_41Column)
        m_Tooth_41Column.AllowDBNull = True
        m_Tooth_41Column.Caption = "Tooth_41"
        m_Tooth_41_codeColumn = New DataColumn("Tooth_41_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_41_codeColumn)
        m_Tooth_41_codeColumn.AllowDBNull = True
        m_Tooth_41_codeColumn.Caption = "Tooth_41_code"
        ' Tooth_31 takes ordinal 53. Quadrant 3 then advances one tooth every two ordinals, which
        ' puts Tooth_36 at 63.
        m_Tooth_31Column = New DataColumn("Tooth_31", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_31Column)
        m_Tooth_31Column.AllowDBNull = True
        m_Tooth_31Column.Caption = "Tooth_31"
        m_Tooth_31_codeColumn = New DataColumn("Tooth_31_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_31_codeColumn)
        m_Tooth_31_codeColumn.AllowDBNull = True
        m_Tooth_31_codeColumn.Caption = "Tooth_31_code"
        m_Tooth_32Column = New DataColumn("Tooth_32", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_32Column)
        m_Tooth_32Column.AllowDBNull = True
        m_Tooth_32Column.Caption = "Tooth_32"
        m_Tooth_32_codeColumn = New DataColumn("Tooth_32_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_32_codeColumn)
        m_Tooth_32_codeColumn.AllowDBNull = True
        m_Tooth_32_codeColumn.Caption = "Tooth_32_code"
        m_Tooth_33Column = New DataColumn("Tooth_33", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_33Column)
        m_Tooth_33Column.AllowDBNull = True
        m_Tooth_33Column.Caption = "Tooth_33"
        m_Tooth_33_codeColumn = New DataColumn("Tooth_33_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_33_codeColumn)
        m_Tooth_33_codeColumn.AllowDBNull = True
        m_Tooth_33_codeColumn.Caption = "Tooth_33_code"
        m_Tooth_34Column = New DataColumn("Tooth_34", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_34Column)
        m_Tooth_34Column.AllowDBNull = True
        m_Tooth_34Column.Caption = "Tooth_34"
        m_Tooth_34_codeColumn = New DataColumn("Tooth_34_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_34_codeColumn)
        m_Tooth_34_codeColumn.AllowDBNull = True
        m_Tooth_34_codeColumn.Caption = "Tooth_34_code"
        m_Tooth_35Column = New DataColumn("Tooth_35", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_35Column)
        m_Tooth_35Column.AllowDBNull = True
        m_Tooth_35Column.Caption = "Tooth_35"
        m_Tooth_35_codeColumn = New DataColumn("Tooth_35_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_35_codeColumn)
        m_Tooth_35_codeColumn.AllowDBNull = True
        m_Tooth_35_codeColumn.Caption = "Tooth_35_code"
        m_Tooth_36Column = New DataColumn("Tooth_36", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_36Column)
        m_Tooth_36Column.AllowDBNull = True
        m_Tooth_36Column.Caption = "Tooth_36"
        m_Tooth_36_codeColumn = New DataColumn("Tooth_36_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_36_codeColumn)
        m_Tooth_36_codeColumn.AllowDBNull = True
        m_Tooth_36_codeColumn.Caption = "Tooth_36_code"
        m_Tooth_37Column = New DataColumn("Tooth_37", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_37Column)
        m_Tooth_37Column.AllowDBNull = True
        m_Tooth_37Column.Caption = "Tooth_37"
        m_Tooth_37_codeColumn = New DataColumn("Tooth_37_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_37_codeColumn)
        m_Tooth_37_codeColumn.AllowDBNull = True
        m_Tooth_37_codeColumn.Caption = "Tooth_37_code"
        ' Tooth_38 takes ordinal 67 and its code, added next, takes 68. These are the highest
        ' tooth ordinals in the table.
        m_Tooth_38Column = New DataColumn("Tooth_38", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_38Column)
        m_Tooth_38Column.AllowDBNull = True
        m_Tooth_38Column.Caption = "Tooth_38"
        m_Tooth_38_codeColumn = New DataColumn("Tooth_38_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Tooth_38_codeColumn)
        m_Tooth_38_codeColumn.AllowDBNull = True
        m_Tooth_38_codeColumn.Caption = "Tooth_38_code"
        ' Tooth_comment comes after all 32 tooth pairs and before the gum columns. It is free text
        ' and may be DBNull.
        m_Tooth_commentColumn = New DataColumn("Tooth_comment", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Tooth_comment takes ordinal 69, a single column placed between the 64 tooth columns and
        ' the 12 gum columns.
        MyBase.Columns.Add(m_Tooth_commentColumn)
        m_Tooth_commentColumn.AllowDBNull = True
        m_Tooth_commentColumn.Caption = "Tooth_comment"
        ' The six gum areas are named after the teeth they lie between or beside. Each area has
        ' the same Integer-plus-String pair as a tooth, and Gum_comment follows them as free text.
        m_Gum_17_16Column = New DataColumn("Gum_17_16", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Gum_17_16 takes ordinal 70. Gum value columns land on the even ordinals 70 to 80, the
        ' opposite of tooth value columns, which sit on odd ordinals.
        MyBase.Columns.Add(m_Gum_17_16Column)
        m_Gum_17_16Column.AllowDBNull = True
        m_Gum_17_16Column.Caption = "Gum_17_16"
        m_Gum_17_16_codeColumn = New DataColumn("Gum_17_16_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_17_16_codeColumn)
        m_Gum_17_16_codeColumn.AllowDBNull = True
        m_Gum_17_16_codeColumn.Caption = "Gum_17_16_code"
        m_Gum_11Column = New DataColumn("Gum_11", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_11Column)
        m_Gum_11Column.AllowDBNull = True
        m_Gum_11Column.Caption = "Gum_11"
        m_Gum_11_codeColumn = New DataColumn("Gum_11_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_11_codeColumn)
        m_Gum_11_codeColumn.AllowDBNull = True
        m_Gum_11_codeColumn.Caption = "Gum_11_code"
        m_Gum_26_27Column = New DataColumn("Gum_26_27", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_26_27Column)
        m_Gum_26_27Column.AllowDBNull = True
        m_Gum_26_27Column.Caption = "Gum_26_27"
        m_Gum_26_27_codeColumn = New DataColumn("Gum_26_27_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_26_27_codeColumn)
        m_Gum_26_27_codeColumn.AllowDBNull = True
        m_Gum_26_27_codeColumn.Caption = "Gum_26_27_code"
        m_Gum_47_46Column = New DataColumn("Gum_47_46", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_47_46Column)
        m_Gum_47_46Column.AllowDBNull = True
        m_Gum_47_46Column.Caption = "Gum_47_46"
        m_Gum_47_46_codeColumn = New DataColumn("Gum_47_46_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_47_46_codeColumn)
        m_Gum_47_46_codeColumn.AllowDBNull = True
        m_Gum_47_46_codeColumn.Caption = "Gum_47_46_code"
        m_Gum_31Column = New DataColumn("Gum_31", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_31Column)
        m_Gum_31Column.AllowDBNull = True
        m_Gum_31Column.Caption = "Gum_31"
        m_Gum_31_codeColumn = New DataColumn("Gum_31_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_31_codeColumn)
        m_Gum_31_codeColumn.AllowDBNull = True
        m_Gum_31_codeColumn.Caption = "Gum_31_code"
        m_Gum_36_37Column = New DataColumn("Gum_36_37", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_36_37Column)
        m_Gum_36_37Column.AllowDBNull = True
        m_Gum_36_37Column.Caption = "Gum_36_37"
        m_Gum_36_37_codeColumn = New DataColumn("Gum_36_37_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Gum_36_37_codeColumn)
        m_Gum_36_37_codeColumn.AllowDBNull = True
        m_Gum_36_37_codeColumn.Caption = "Gum_36_37_code"
        m_Gum_commentColumn = New DataColumn("Gum_comment", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Gum_comment takes ordinal 82 and is the last column of the chart section; Doctor_id
        ' follows at 83.
        MyBase.Columns.Add(m_Gum_commentColumn)
        m_Gum_commentColumn.AllowDBNull = True
        m_Gum_commentColumn.Caption = "Gum_comment"
        ' Doctor and Hygienist each have a nullable Integer id and a nullable String name. The two
        ' are stored separately, and nothing here keeps them in step.
        m_Doctor_idColumn = New DataColumn("Doctor_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Doctor_id takes ordinal 83 and begins the staff block of four columns, which ends with
        ' Hygienist_name at 86.
        MyBase.Columns.Add(m_Doctor_idColumn)
        m_Doctor_idColumn.AllowDBNull = True
        m_Doctor_idColumn.Caption = "Doctor_id"
        m_Doctor_nameColumn = New DataColumn("Doctor_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Doctor_nameColumn)
        m_Doctor_nameColumn.AllowDBNull = True
        m_Doctor_nameColumn.Caption = "Doctor_name"
        m_Hygienist_idColumn = New DataColumn("Hygienist_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Hygienist_idColumn)
        m_Hygienist_idColumn.AllowDBNull = True
        m_Hygienist_idColumn.Caption = "Hygienist_id"
        m_Hygienist_nameColumn = New DataColumn("Hygienist_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Hygienist_nameColumn)
        m_Hygienist_nameColumn.AllowDBNull = True
        m_Hygienist_nameColumn.Caption = "Hygienist_name"
        m_Patient_name_kanaColumn = New DataColumn("Patient_name_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Patient_name_kana takes ordinal 87, right after the staff block, and begins the
        ' patient-detail columns that run to Base_id at 152.
        MyBase.Columns.Add(m_Patient_name_kanaColumn)
        m_Patient_name_kanaColumn.AllowDBNull = True
        m_Patient_name_kanaColumn.Caption = "Patient_name_kana"
        ' Flag columns are nullable Booleans. Each has three states, True, False and DBNull, and a
        ' reader must treat DBNull separately from False.
        m_Marriage_flagColumn = New DataColumn("Marriage_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        ' Marriage_flag takes ordinal 88. No DefaultValue is set, so a new row starts with DBNull
        ' here, not False.
        MyBase.Columns.Add(m_Marriage_flagColumn)
        m_Marriage_flagColumn.AllowDBNull = True
        m_Marriage_flagColumn.Caption = "Marriage_flag"
        m_Birth_nameColumn = New DataColumn("Birth_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Birth_nameColumn)
        m_Birth_nameColumn.AllowDBNull = True
        m_Birth_nameColumn.Caption = "Birth_name"
        m_Receipt_nameColumn = New DataColumn("Receipt_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Receipt_nameColumn)
        m_Receipt_nameColumn.AllowDBNull = True
        m_Receipt_nameColumn.Caption = "Receipt_name"
        ' Sex_kbn is typed as the Enums.Sex enum, not as Integer. Values stored here must be of
        ' that enum type.
        m_Sex_kbnColumn = New DataColumn("Sex_kbn", GetType(Enums.Sex), Nothing, System.Data.MappingType.Element)
        ' Sex_kbn takes ordinal 91, after Birth_name at 89 and Receipt_name at 90.
        MyBase.Columns.Add(m_Sex_kbnColumn)
        m_Sex_kbnColumn.AllowDBNull = True
        m_Sex_kbnColumn.Caption = "Sex_kbn"
        m_Birth_dateColumn = New DataColumn("Birth_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Birth_dateColumn)
        m_Birth_dateColumn.AllowDBNull = True
        m_Birth_dateColumn.Caption = "Birth_date"
        ' Age is a stored Integer. Nothing in this table derives it from Birth_date, so the two
        ' values can disagree if only one is changed.
        m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Age takes ordinal 93, right after Birth_date at 92.
        MyBase.Columns.Add(m_AgeColumn)
        m_AgeColumn.AllowDBNull = True
        m_AgeColumn.Caption = "Age"
        m_Home_phoneColumn = New DataColumn("Home_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Home_phoneColumn)
        m_Home_phoneColumn.AllowDBNull = True
        m_Home_phoneColumn.Caption = "Home_phone"
        ' Each contact channel has a value column and a nullable Boolean flag beside it. Home
        ' phone, mobile phone and fax follow this pattern, and the two mail columns do the same
        ' with their allowed flags.
        m_Contactable_home_phone_flagColumn = New DataColumn("Contactable_home_phone_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        ' Contactable_home_phone_flag takes ordinal 95, after Home_phone at 94; the three
        ' value-and-flag pairs fill ordinals 94 to 99.
        MyBase.Columns.Add(m_Contactable_home_phone_flagColumn)
        m_Contactable_home_phone_flagColumn.AllowDBNull = True
        m_Contactable_home_phone_flagColumn.Caption = "Contactable_home_phone_flag"
        m_Mobile_phoneColumn = New DataColumn("Mobile_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mobile_phoneColumn)
        m_Mobile_phoneColumn.AllowDBNull = True
        m_Mobile_phoneColumn.Caption = "Mobile_phone"
        m_Contactable_mobile_phone_flagColumn = New DataColumn("Contactable_mobile_phone_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Contactable_mobile_phone_flagColumn)
        m_Contactable_mobile_phone_flagColumn.AllowDBNull = True
        m_Contactable_mobile_phone_flagColumn.Caption = "Contactable_mobile_phone_flag"
        m_FaxColumn = New DataColumn("Fax", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_FaxColumn)
        m_FaxColumn.AllowDBNull = True
        m_FaxColumn.Caption = "Fax"
        m_Contactable_fax_flagColumn = New DataColumn("Contactable_fax_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Contactable_fax_flagColumn)
        m_Contactable_fax_flagColumn.AllowDBNull = True
        m_Contactable_fax_flagColumn.Caption = "Contactable_fax_flag"
        ' Call_by_kbn is typed as Enums.CallBy. The free-text Call_by_memo next to it is a
        ' separate nullable String.
        m_Call_by_kbnColumn = New DataColumn("Call_by_kbn", GetType(Enums.CallBy), Nothing, System.Data.MappingType.Element)
        ' Call_by_kbn takes ordinal 100, the second enum-typed column after Sex_kbn at 91.
        MyBase.Columns.Add(m_Call_by_kbnColumn)
        m_Call_by_kbnColumn.AllowDBNull = True
        m_Call_by_kbnColumn.Caption = "Call_by_kbn"
        m_Call_by_memoColumn = New DataColumn("Call_by_memo", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Call_by_memoColumn)
        m_Call_by_memoColumn.AllowDBNull = True
        m_Call_by_memoColumn.Caption = "Call_by_memo"
        m_Mail_personalColumn = New DataColumn("Mail_personal", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_personalColumn)
        m_Mail_personalColumn.AllowDBNull = True
        m_Mail_personalColumn.Caption = "Mail_personal"
        m_Mail_personal_allowed_flagColumn = New DataColumn("Mail_personal_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_personal_allowed_flagColumn)
        m_Mail_personal_allowed_flagColumn.AllowDBNull = True
        m_Mail_personal_allowed_flagColumn.Caption = "Mail_personal_allowed_flag"
        m_Mail_mobileColumn = New DataColumn("Mail_mobile", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_mobileColumn)
        m_Mail_mobileColumn.AllowDBNull = True
        m_Mail_mobileColumn.Caption = "Mail_mobile"
        m_Mail_mobile_allowed_flagColumn = New DataColumn("Mail_mobile_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_mobile_allowed_flagColumn)
        m_Mail_mobile_allowed_flagColumn.AllowDBNull = True
        m_Mail_mobile_allowed_flagColumn.Caption = "Mail_mobile_allowed_flag"
        m_Zip_code_homeColumn = New DataColumn("Zip_code_home", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Zip_code_home takes ordinal 106, and the home address fields run from here to
        ' Dm_home_flag at 109.
        MyBase.Columns.Add(m_Zip_code_homeColumn)
        m_Zip_code_homeColumn.AllowDBNull = True
        m_Zip_code_homeColumn.Caption = "Zip_code_home"
        m_Address_home1Column = New DataColumn("Address_home1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_home1Column)
        m_Address_home1Column.AllowDBNull = True
        m_Address_home1Column.Caption = "Address_home1"
        m_Address_home2Column = New DataColumn("Address_home2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_home2Column)
        m_Address_home2Column.AllowDBNull = True
        m_Address_home2Column.Caption = "Address_home2"
        ' Dm_home_flag belongs to the home address block and Dm_other_flag to the other-address
        ' block. Each block has its own zip code and two address lines.
        m_Dm_home_flagColumn = New DataColumn("Dm_home_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        ' Dm_home_flag takes ordinal 109 and ends the home block. Like every _flag column in this
        ' table, it is a nullable Boolean.
        MyBase.Columns.Add(m_Dm_home_flagColumn)
        m_Dm_home_flagColumn.AllowDBNull = True
        m_Dm_home_flagColumn.Caption = "Dm_home_flag"
        m_Other_nameColumn = New DataColumn("Other_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_nameColumn)
        m_Other_nameColumn.AllowDBNull = True
        m_Other_nameColumn.Caption = "Other_name"
        m_Zip_code_otherColumn = New DataColumn("Zip_code_other", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Zip_code_otherColumn)
        m_Zip_code_otherColumn.AllowDBNull = True
        m_Zip_code_otherColumn.Caption = "Zip_code_other"
        m_Address_other1Column = New DataColumn("Address_other1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_other1Column)
        m_Address_other1Column.AllowDBNull = True
        m_Address_other1Column.Caption = "Address_other1"
        m_Address_other2Column = New DataColumn("Address_other2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_other2Column)
        m_Address_other2Column.AllowDBNull = True
        m_Address_other2Column.Caption = "Address_other2"
        m_Dm_other_flagColumn = New DataColumn("Dm_other_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        ' Dm_other_flag takes ordinal 114, closing the other-address block that began with
        ' Other_name at 110.
        MyBase.Columns.Add(m_Dm_other_flagColumn)
        m_Dm_other_flagColumn.AllowDBNull = True
        m_Dm_other_flagColumn.Caption = "Dm_other_flag"
        m_First_visit_dateColumn = New DataColumn("First_visit_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        ' First_visit_date takes ordinal 115 and, like Examination_date, keeps any time part
        ' stored with it.
        MyBase.Columns.Add(m_First_visit_dateColumn)
        m_First_visit_dateColumn.AllowDBNull = True
        m_First_visit_dateColumn.Caption = "First_visit_date"
        m_PrecautionsColumn = New DataColumn("Precautions", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_PrecautionsColumn)
        m_PrecautionsColumn.AllowDBNull = True
        m_PrecautionsColumn.Caption = "Precautions"
        m_Occupation_nameColumn = New DataColumn("Occupation_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Occupation_nameColumn)
        m_Occupation_nameColumn.AllowDBNull = True
        m_Occupation_nameColumn.Caption = "Occupation_name"
        m_Death_flagColumn = New DataColumn("Death_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Death_flagColumn)
        m_Death_flagColumn.AllowDBNull = True
        m_Death_flagColumn.Caption = "Death_flag"
        ' Death_date is a separate nullable Date. Nothing here ties it to Death_flag, so either
        ' can be set alone.
        m_Death_dateColumn = New DataColumn("Death_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Death_dateColumn)
        m_Death_dateColumn.AllowDBNull = True
        m_Death_dateColumn.Caption = "Death_date"
        m_Point_member_flagColumn = New DataColumn("Point_member_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        ' Point_member_flag takes ordinal 120, after Death_flag at 118 and Death_date at 119.
        MyBase.Columns.Add(m_Point_member_flagColumn)
        m_Point_member_flagColumn.AllowDBNull = True
        m_Point_member_flagColumn.Caption = "Point_member_flag"
        m_Introduce_nameColumn = New DataColumn("Introduce_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Introduce_nameColumn)
        m_Introduce_nameColumn.AllowDBNull = True
        m_Introduce_nameColumn.Caption = "Introduce_name"
        m_Special_name1Column = New DataColumn("Special_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_name1Column)
        m_Special_name1Column.AllowDBNull = True
        m_Special_name1Column.Caption = "Special_name1"
        m_Special_name2Column = New DataColumn("Special_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_name2Column)
        m_Special_name2Column.AllowDBNull = True
        m_Special_name2Column.Caption = "Special_name2"
        m_Special_name3Column = New DataColumn("Special_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_name3Column)
        m_Special_name3Column.AllowDBNull = True
        m_Special_name3Column.Caption = "Special_name3"
        ' Height and Weight are Decimal, so no binary rounding is introduced when values pass
        ' through the table.
        m_HeightColumn = New DataColumn("Height", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        ' Height takes ordinal 125 and Weight 126, the only two Decimal columns in the schema.
        MyBase.Columns.Add(m_HeightColumn)
        m_HeightColumn.AllowDBNull = True
        m_HeightColumn.Caption = "Height"
        m_WeightColumn = New DataColumn("Weight", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_WeightColumn)
        m_WeightColumn.AllowDBNull = True
        m_WeightColumn.Caption = "Weight"
        ' Blood type is held in two enum columns, Enums.BloodRhway and Enums.BloodAbway. Either
        ' may be DBNull without the other.
        m_Blood_rhway_kbnColumn = New DataColumn("Blood_rhway_kbn", GetType(Enums.BloodRhway), Nothing, System.Data.MappingType.Element)
        ' Blood_rhway_kbn takes ordinal 127 and Blood_abway_kbn 128, the third and fourth
        ' enum-typed columns.
        MyBase.Columns.Add(m_Blood_rhway_kbnColumn)
        m_Blood_rhway_kbnColumn.AllowDBNull = True
        m_Blood_rhway_kbnColumn.Caption = "Blood_rhway_kbn"
        m_Blood_abway_kbnColumn = New DataColumn("Blood_abway_kbn", GetType(Enums.BloodAbway), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Blood_abway_kbnColumn)
        m_Blood_abway_kbnColumn.AllowDBNull = True
        m_Blood_abway_kbnColumn.Caption = "Blood_abway_kbn"
        m_Smoking_flagColumn = New DataColumn("Smoking_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Smoking_flagColumn)
        m_Smoking_flagColumn.AllowDBNull = True
        m_Smoking_flagColumn.Caption = "Smoking_flag"
        m_Smoking_detailColumn = New DataColumn("Smoking_detail", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Smoking_detailColumn)
        m_Smoking_detailColumn.AllowDBNull = True
        m_Smoking_detailColumn.Caption = "Smoking_detail"
        m_Drinking_flagColumn = New DataColumn("Drinking_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Drinking_flagColumn)
        m_Drinking_flagColumn.AllowDBNull = True
        m_Drinking_flagColumn.Caption = "Drinking_flag"
        m_Drinking_detailColumn = New DataColumn("Drinking_detail", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Drinking_detailColumn)
        m_Drinking_detailColumn.AllowDBNull = True
        m_Drinking_detailColumn.Caption = "Drinking_detail"
        ' Infections, allergies and special names each have three fixed numbered slots. Any slot
        ' may be DBNull, and the slots need not be filled in order.
        m_Infection_name1Column = New DataColumn("Infection_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Infection_name1 takes ordinal 133; the infection slots fill 133 to 135 and the allergy
        ' slots 136 to 138.
        MyBase.Columns.Add(m_Infection_name1Column)
        m_Infection_name1Column.AllowDBNull = True
        m_Infection_name1Column.Caption = "Infection_name1"
        m_Infection_name2Column = New DataColumn("Infection_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_name2Column)
        m_Infection_name2Column.AllowDBNull = True
        m_Infection_name2Column.Caption = "Infection_name2"
        m_Infection_name3Column = New DataColumn("Infection_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_name3Column)
        m_Infection_name3Column.AllowDBNull = True
        m_Infection_name3Column.Caption = "Infection_name3"
        m_Allergy_name1Column = New DataColumn("Allergy_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_name1Column)
        m_Allergy_name1Column.AllowDBNull = True
        m_Allergy_name1Column.Caption = "Allergy_name1"
        m_Allergy_name2Column = New DataColumn("Allergy_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_name2Column)
        m_Allergy_name2Column.AllowDBNull = True
        m_Allergy_name2Column.Caption = "Allergy_name2"
        m_Allergy_name3Column = New DataColumn("Allergy_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_name3Column)
        m_Allergy_name3Column.AllowDBNull = True
        m_Allergy_name3Column.Caption = "Allergy_name3"
        m_Infection_remarksColumn = New DataColumn("Infection_remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_remarksColumn)
        m_Infection_remarksColumn.AllowDBNull = True
        m_Infection_remarksColumn.Caption = "Infection_remarks"
        m_Medical_historyColumn = New DataColumn("Medical_history", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Medical_historyColumn)
        m_Medical_historyColumn.AllowDBNull = True
        m_Medical_historyColumn.Caption = "Medical_history"
        ' The two other-clinic time columns are Strings, not Dates, so no date parsing or range
        ' checks apply to them.
        m_Other_clinic_time_1Column = New DataColumn("Other_clinic_time_1", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Other_clinic_time_1 takes ordinal 141. Because it is a String, any text is accepted, so
        ' two rows may write a time in different formats, and sorting on this column orders the
        ' text, not the times.
        MyBase.Columns.Add(m_Other_clinic_time_1Column)
        m_Other_clinic_time_1Column.AllowDBNull = True
        m_Other_clinic_time_1Column.Caption = "Other_clinic_time_1"
        m_Other_clinic_content_1Column = New DataColumn("Other_clinic_content_1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_content_1Column)
        m_Other_clinic_content_1Column.AllowDBNull = True
        m_Other_clinic_content_1Column.Caption = "Other_clinic_content_1"
        m_Other_clinic_time_2Column = New DataColumn("Other_clinic_time_2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_time_2Column)
        m_Other_clinic_time_2Column.AllowDBNull = True
        m_Other_clinic_time_2Column.Caption = "Other_clinic_time_2"
        m_Other_clinic_content_2Column = New DataColumn("Other_clinic_content_2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_content_2Column)
        m_Other_clinic_content_2Column.AllowDBNull = True
        m_Other_clinic_content_2Column.Caption = "Other_clinic_content_2"
        ' Two pairs of staff job name and staff name, stored as text. They carry no ids, unlike
        ' the Doctor and Hygienist columns.
        m_Staff_job_name1Column = New DataColumn("Staff_job_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Staff_job_name1 takes ordinal 145, and the two staff pairs fill 145 to 148.
        MyBase.Columns.Add(m_Staff_job_name1Column)
        m_Staff_job_name1Column.AllowDBNull = True
        m_Staff_job_name1Column.Caption = "Staff_job_name1"
        m_Staff_name1Column = New DataColumn("Staff_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_name1Column)
        m_Staff_name1Column.AllowDBNull = True
        m_Staff_name1Column.Caption = "Staff_name1"
        m_Staff_job_name2Column = New DataColumn("Staff_job_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_job_name2Column)
        m_Staff_job_name2Column.AllowDBNull = True
        m_Staff_job_name2Column.Caption = "Staff_job_name2"
        m_Staff_name2Column = New DataColumn("Staff_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_name2Column)
        m_Staff_name2Column.AllowDBNull = True
        m_Staff_name2Column.Caption = "Staff_name2"
        m_Reception_dateColumn = New DataColumn("Reception_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        ' Reception_date takes ordinal 149, the only required column between Patient_id at 1 and
        ' Create_date at 153.
        MyBase.Columns.Add(m_Reception_dateColumn)
        ' Reception_date is one of the few required columns outside the ids and audit fields. A
        ' row without it is rejected on Rows.Add, even though Examination_date may be DBNull.
        m_Reception_dateColumn.AllowDBNull = False
        m_Reception_dateColumn.Caption = "Reception_date"
        ' The pconnect id and its creation date are both nullable. A row may have neither.
        m_Patient_pconnect_idColumn = New DataColumn("Patient_pconnect_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Patient_pconnect_id takes ordinal 150 and its creation date 151.
        MyBase.Columns.Add(m_Patient_pconnect_idColumn)
        m_Patient_pconnect_idColumn.AllowDBNull = True
        m_Patient_pconnect_idColumn.Caption = "Patient_pconnect_id"
        m_Patient_pconnect_create_dateColumn = New DataColumn("Patient_pconnect_create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_pconnect_create_dateColumn)
        m_Patient_pconnect_create_dateColumn.AllowDBNull = True
        m_Patient_pconnect_create_dateColumn.Caption = "Patient_pconnect_create_date"
        ' Base_id is a nullable Integer, unlike the required audit user ids that follow.
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Base_id takes ordinal 152, the last nullable column; everything added after it is
        ' required.
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        ' Create_date takes ordinal 153. With no DefaultValue, a row gets its creation stamp only
        ' from the caller or the source that fills it; the table never writes the current time
        ' itself.
        MyBase.Columns.Add(m_Create_dateColumn)
        ' Create_date, Create_user_id, Update_date and Update_user_id are all required. A new row
        ' must carry both creation and update stamps before it is added, not just the creation
        ' ones.
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' This is the last column added, so its ordinal is one less than the total column count.
        ' New columns appended after it will not disturb earlier ordinals.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Enums.DataState), Nothing, System.Data.MappingType.Element)
        ' Data_state takes ordinal 157, and once this Add returns the table holds 158 columns.
        MyBase.Columns.Add(m_Data_stateColumn)
        ' Data_state is required and typed as the Enums.DataState enum, so a row cannot be added
        ' without a state value.
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' InitClass sets no DefaultValue, so every cell of the new row starts as DBNull. The caller
    ''' must fill the eight required columns, Dental_formula_id, Patient_id, Reception_date, the
    ''' four audit columns and Data_state, before passing the row to
    ''' AddDental_formula_search_viewRow.
    ''' </summary>
    Public Function NewDental_formula_search_viewRow() As Dental_formula_search_viewRow
        ' The returned row is detached and belongs to no collection until it is passed to
        ' AddDental_formula_search_viewRow. Its columns hold their defaults until set.
        Return CType(Me.NewRow, Dental_formula_search_viewRow)
    End Function

    ''' <summary>
    ''' DataRowBuilder has no public constructor, so only DataTable can supply one. Typed rows
    ''' therefore come from table methods such as NewRow, which reach this override.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' All rows this table makes pass through here. That is why every CType to
        ' Dental_formula_search_viewRow in this class succeeds for rows created by the table.
        Return New Dental_formula_search_viewRow(builder)
    End Function

    ''' <summary>
    ''' Select builds its result array with this element type, so the returned DataRow() can be cast
    ''' directly to Dental_formula_search_viewRow() without copying.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        ' DataTable uses this type when it builds row arrays, for example for Select results, so
        ' those arrays hold typed rows.
        Return GetType(Dental_formula_search_viewRow)
    End Function

    ''' <summary>
    ''' e.Action tells handlers which kind of change has finished: Add after
    ''' AddDental_formula_search_viewRow, Change after an edit, Commit after AcceptChanges. e.Row
    ''' can be cast to Dental_formula_search_viewRow because NewRowFromBuilder makes every row in
    ''' this table.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        ' Only forwards to the base. RowChanged subscribers still fire, and any check added here
        ' must keep the base call.
        MyBase.OnRowChanged(e)
    End Sub

    ''' <summary>
    ''' For the Add action this runs while the row is not yet in Rows, so when a handler throws, the
    ''' row is left out and the exception reaches the caller of AddDental_formula_search_viewRow.
    ''' </summary>
    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        ' Forwards to the base so RowChanging handlers run before a change is committed. Throwing
        ' from a handler cancels the change.
        MyBase.OnRowChanging(e)
    End Sub

    ''' <summary>
    ''' RowDeleted also fires for RemoveDental_formula_search_viewRow, because
    ''' DataRowCollection.Remove acts as Delete followed by AcceptChanges. Handlers see the row in
    ''' the Deleted state before it is discarded.
    ''' </summary>
    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        ' Forwards to the base. Handlers run after a row is marked Deleted.
        MyBase.OnRowDeleted(e)
    End Sub

    ''' <summary>
    ''' The delete step inside RemoveDental_formula_search_viewRow also passes through here, so a
    ''' handler that throws stops that removal as well.
    ''' </summary>
    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        ' Forwards to the base. Handlers run before a row is marked Deleted and can cancel the
        ' deletion by throwing.
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' The row must belong to this table. After removal it is Detached and Count drops by one at
    ''' once, whereas Delete leaves Count unchanged until AcceptChanges.
    ''' </summary>
    Public Sub RemoveDental_formula_search_viewRow(ByVal row As Dental_formula_search_viewRow)
        ' Rows.Remove takes the row out at once, with no Deleted state left behind. A later
        ' adapter update therefore sees no deletion to send. Use the row's Delete method when the
        ' deletion must be tracked.
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Creates, adds and returns a row in one step. The caller fills in the remaining columns
    ''' afterwards on the attached row.
    ''' </summary>
    Public Function AddDental_formula_search_viewRow() As Dental_formula_search_viewRow
        ' NewRow goes through NewRowFromBuilder, so this cast always succeeds.
        Dim rowDental_formula_search_viewRow As Dental_formula_search_viewRow = CType(Me.NewRow, Dental_formula_search_viewRow)
        ' Assigning a one-element array to ItemArray sets only the column at ordinal 0, which is
        ' Dental_formula_id because InitClass adds it first. Every other column keeps its default.
        ' Each row made by this method therefore starts with an id of 0 until the caller assigns
        ' another.
        rowDental_formula_search_viewRow.ItemArray = New Object() {0}
        ' The row is attached before it is returned, so later edits by the caller change a live
        ' row and raise row events.
        Me.Rows.Add(rowDental_formula_search_viewRow)
        ' The row comes back already attached, in the Added state. Passing it to
        ' AddDental_formula_search_viewRow(row) afterwards throws ArgumentException because it
        ' already belongs to a table, so callers set its columns in place.
        Return rowDental_formula_search_viewRow
    End Function

End Class

End Namespace
