Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' One staff member's prescription-check options. Serializable means every private field is
    ''' written by binary serialization, so renaming, reordering or retyping a field breaks reading
    ''' copies serialized earlier. DataObject lets the data-source designers list this class.
    ''' </summary>
    <Serializable(), ComponentModel.DataObject()> _
    Public Class Prescription_check
        Inherits FENDAZA.Common.Model

#Region "Fields"

        ''' <summary>
        ''' Backing field for the key. PrimaryID returns this same field.
        ''' </summary>
        Private m_Prescription_check_id As Integer
        ''' <summary>
        ''' Staff_id is a plain Integer with no uniqueness check here. Keeping one options row per
        ''' staff member is up to the code that loads and saves them.
        ''' </summary>
        Private m_Staff_id As Integer
        ''' <summary>
        ''' Each check category has six level flags, numbered 1 to 6. Every flag is its own field:
        ''' setting one level never sets or clears another, and nothing makes higher levels follow
        ''' lower ones.
        ''' </summary>
        Private m_Incompatible_drugs_level_1_flag As Boolean
        ''' <summary>
        ''' Levels 2 to 6 repeat the level-1 pattern. No field or property combines them, so a test
        ''' such as "level 3 or above" has to read levels 3, 4, 5 and 6 one by one.
        ''' </summary>
        Private m_Incompatible_drugs_level_2_flag As Boolean
        Private m_Incompatible_drugs_level_3_flag As Boolean
        Private m_Incompatible_drugs_level_4_flag As Boolean
        Private m_Incompatible_drugs_level_5_flag As Boolean
        ''' <summary>
        ''' Level 6 is the last incompatible-drugs field. The contraindication group starts next,
        ''' and the constructor parameters list the groups in this same order.
        ''' </summary>
        Private m_Incompatible_drugs_level_6_flag As Boolean
        ''' <summary>
        ''' The same six-level layout as the incompatible-drugs flags. Adding a level means adding a
        ''' field, a property and a constructor parameter for each category.
        ''' </summary>
        Private m_Contraindication_level_1_flag As Boolean
        ''' <summary>
        ''' Contraindication levels 2 to 6 are stored apart from the incompatible-drugs level of the
        ''' same number. Setting Incompatible_drugs_level_2_flag leaves
        ''' Contraindication_level_2_flag as it was.
        ''' </summary>
        Private m_Contraindication_level_2_flag As Boolean
        Private m_Contraindication_level_3_flag As Boolean
        Private m_Contraindication_level_4_flag As Boolean
        Private m_Contraindication_level_5_flag As Boolean
        Private m_Contraindication_level_6_flag As Boolean
        ''' <summary>
        ''' The six target-age flags are independent Booleans, like the other categories.
        ''' </summary>
        Private m_Target_age_level_1_flag As Boolean
        ''' <summary>
        ''' Target-age levels 2 to 6 each hold only True or False. No age value or range is stored
        ''' with them.
        ''' </summary>
        Private m_Target_age_level_2_flag As Boolean
        Private m_Target_age_level_3_flag As Boolean
        Private m_Target_age_level_4_flag As Boolean
        Private m_Target_age_level_5_flag As Boolean
        Private m_Target_age_level_6_flag As Boolean
        ''' <summary>
        ''' The six pregnancy_suckle flags are independent Booleans, like the other categories.
        ''' </summary>
        Private m_Pregnancy_suckle_level_1_flag As Boolean
        ''' <summary>
        ''' Pregnancy_suckle levels 2 to 6 use the name as it stands in the field, the property and
        ''' the constructor parameter.
        ''' </summary>
        Private m_Pregnancy_suckle_level_2_flag As Boolean
        Private m_Pregnancy_suckle_level_3_flag As Boolean
        Private m_Pregnancy_suckle_level_4_flag As Boolean
        Private m_Pregnancy_suckle_level_5_flag As Boolean
        Private m_Pregnancy_suckle_level_6_flag As Boolean
        ''' <summary>
        ''' The six sex-level flags are independent Booleans, like the other categories.
        ''' </summary>
        Private m_Sex_level_1_flag As Boolean
        ''' <summary>
        ''' Sex levels 2 to 6 close the last six-level group. The two single flags and the three
        ''' save flags follow them.
        ''' </summary>
        Private m_Sex_level_2_flag As Boolean
        Private m_Sex_level_3_flag As Boolean
        Private m_Sex_level_4_flag As Boolean
        Private m_Sex_level_5_flag As Boolean
        Private m_Sex_level_6_flag As Boolean
        ''' <summary>
        ''' A single flag with no levels, unlike the grouped categories above it.
        ''' </summary>
        Private m_Teiou_byoumei_flag As Boolean
        ''' <summary>
        ''' Dosage_flag is a lone Boolean, like Teiou_byoumei_flag, with its own property and
        ''' constructor parameter. It defaults to False, so this check starts off on a new instance.
        ''' </summary>
        Private m_Dosage_flag As Boolean
        ''' <summary>
        ''' The three save flags are independent. Setting one does not imply or clear the others.
        ''' </summary>
        Private m_Select_medical_save_flag As Boolean
        ''' <summary>
        ''' Edit_medical_save_flag sits between the other two save flags, in the fields and in the
        ''' constructor parameters. A positional caller that swaps these three gets no compile
        ''' error, because all three are Boolean.
        ''' </summary>
        Private m_Edit_medical_save_flag As Boolean
        ''' <summary>
        ''' Medical_record_save_flag is the last of the thirty-five Boolean flags. The Integer and
        ''' Date audit values follow it.
        ''' </summary>
        Private m_Medical_record_save_flag As Boolean
        ''' <summary>
        ''' Base_id is stored exactly as given and is not part of the key. PrimaryID reads only
        ''' m_Prescription_check_id, so changing Base_id never changes the key the base Model sees.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' Audit fields take whatever the caller assigns. Nothing in this class stamps them.
        ''' </summary>
        Private m_Create_date As Date
        ''' <summary>
        ''' Create_user_id and Update_user_id are plain Integers. Nothing here links them to
        ''' Staff_id, the staff member these options belong to, so all three can hold different
        ''' values.
        ''' </summary>
        Private m_Create_user_id As Integer
        ''' <summary>
        ''' No property setter in this class touches Update_date or Update_user_id. Changing any
        ''' flag leaves the audit values as they were until the caller assigns them.
        ''' </summary>
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Before anything is assigned, m_Data_state holds the DataState member whose value is
        ''' zero. No setter here changes it, so a flag change alone leaves Data_state as it was.
        ''' </summary>
        Private m_Data_state As DataState

#End Region

#Region "Properties"

        ''' <summary>
        ''' DataObjectField(True, True, False) marks this property as the primary key and as an
        ''' identity value that cannot be null.
        ''' </summary>
        <ComponentModel.DataObjectField(True, True, False)> _
        Public Property Prescription_check_id() As Integer
            Get
                ' Returns the same field that PrimaryID reads, so the two properties always agree.
                Return m_Prescription_check_id
            End Get
            Set(ByVal value As Integer)
                ' There is no range check: 0 (the default) and negative values are stored as
                ' given. The value set here is also what the base Model reads through PrimaryID.
                m_Prescription_check_id = value
            End Set
        End Property

        ''' <summary>
        ''' Staff_id has no DataObjectField attribute. Only Prescription_check_id carries key and
        ''' identity metadata for the data-source designers.
        ''' </summary>
        Public Property Staff_id() As Integer
            Get
                Return m_Staff_id
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is stored, including 0. Since 0 is also the default, an instance
                ' from New() and one given staff id 0 cannot be told apart here.
                m_Staff_id = value
            End Set
        End Property

        ''' <summary>
        ''' Level 1 of incompatible drugs. The getter and setter only read and write the field and
        ''' have no side effects on other levels.
        ''' </summary>
        Public Property Incompatible_drugs_level_1_flag() As Boolean
            Get
                Return m_Incompatible_drugs_level_1_flag
            End Get
            Set(ByVal value As Boolean)
                m_Incompatible_drugs_level_1_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Levels 2 to 6 copy the level-1 property: the getter returns the field and the setter
        ''' stores the value. There is no validation and no change notification.
        ''' </summary>
        Public Property Incompatible_drugs_level_2_flag() As Boolean
            Get
                Return m_Incompatible_drugs_level_2_flag
            End Get
            Set(ByVal value As Boolean)
                m_Incompatible_drugs_level_2_flag = value
            End Set
        End Property

        Public Property Incompatible_drugs_level_3_flag() As Boolean
            Get
                Return m_Incompatible_drugs_level_3_flag
            End Get
            Set(ByVal value As Boolean)
                m_Incompatible_drugs_level_3_flag = value
            End Set
        End Property

        Public Property Incompatible_drugs_level_4_flag() As Boolean
            Get
                Return m_Incompatible_drugs_level_4_flag
            End Get
            Set(ByVal value As Boolean)
                m_Incompatible_drugs_level_4_flag = value
            End Set
        End Property

        Public Property Incompatible_drugs_level_5_flag() As Boolean
            Get
                Return m_Incompatible_drugs_level_5_flag
            End Get
            Set(ByVal value As Boolean)
                m_Incompatible_drugs_level_5_flag = value
            End Set
        End Property

        Public Property Incompatible_drugs_level_6_flag() As Boolean
            Get
                Return m_Incompatible_drugs_level_6_flag
            End Get
            Set(ByVal value As Boolean)
                m_Incompatible_drugs_level_6_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Contraindication levels are read one by one. To find the highest enabled level, a caller
        ''' tests from 6 down to 1. With only levels 2 and 5 True, that test stops at 5.
        ''' </summary>
        Public Property Contraindication_level_1_flag() As Boolean
            Get
                Return m_Contraindication_level_1_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contraindication_level_1_flag = value
            End Set
        End Property

        Public Property Contraindication_level_2_flag() As Boolean
            Get
                Return m_Contraindication_level_2_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contraindication_level_2_flag = value
            End Set
        End Property

        Public Property Contraindication_level_3_flag() As Boolean
            Get
                Return m_Contraindication_level_3_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contraindication_level_3_flag = value
            End Set
        End Property

        Public Property Contraindication_level_4_flag() As Boolean
            Get
                Return m_Contraindication_level_4_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contraindication_level_4_flag = value
            End Set
        End Property

        Public Property Contraindication_level_5_flag() As Boolean
            Get
                Return m_Contraindication_level_5_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contraindication_level_5_flag = value
            End Set
        End Property

        Public Property Contraindication_level_6_flag() As Boolean
            Get
                Return m_Contraindication_level_6_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contraindication_level_6_flag = value
            End Set
        End Property

        ''' <summary>
        ''' The target-age properties follow the same plain pattern. Setting one does not update
        ''' Data_state or the audit fields.
        ''' </summary>
        Public Property Target_age_level_1_flag() As Boolean
            Get
                Return m_Target_age_level_1_flag
            End Get
            Set(ByVal value As Boolean)
                m_Target_age_level_1_flag = value
            End Set
        End Property

        Public Property Target_age_level_2_flag() As Boolean
            Get
                Return m_Target_age_level_2_flag
            End Get
            Set(ByVal value As Boolean)
                m_Target_age_level_2_flag = value
            End Set
        End Property

        Public Property Target_age_level_3_flag() As Boolean
            Get
                Return m_Target_age_level_3_flag
            End Get
            Set(ByVal value As Boolean)
                m_Target_age_level_3_flag = value
            End Set
        End Property

        Public Property Target_age_level_4_flag() As Boolean
            Get
                Return m_Target_age_level_4_flag
            End Get
            Set(ByVal value As Boolean)
                m_Target_age_level_4_flag = value
            End Set
        End Property

        Public Property Target_age_level_5_flag() As Boolean
            Get
                Return m_Target_age_level_5_flag
            End Get
            Set(ByVal value As Boolean)
                m_Target_age_level_5_flag = value
            End Set
        End Property

        Public Property Target_age_level_6_flag() As Boolean
            Get
                Return m_Target_age_level_6_flag
            End Get
            Set(ByVal value As Boolean)
                m_Target_age_level_6_flag = value
            End Set
        End Property

        ''' <summary>
        ''' The pregnancy_suckle properties keep the field's name as it stands. Each one reads and
        ''' writes only its own level.
        ''' </summary>
        Public Property Pregnancy_suckle_level_1_flag() As Boolean
            Get
                Return m_Pregnancy_suckle_level_1_flag
            End Get
            Set(ByVal value As Boolean)
                m_Pregnancy_suckle_level_1_flag = value
            End Set
        End Property

        Public Property Pregnancy_suckle_level_2_flag() As Boolean
            Get
                Return m_Pregnancy_suckle_level_2_flag
            End Get
            Set(ByVal value As Boolean)
                m_Pregnancy_suckle_level_2_flag = value
            End Set
        End Property

        Public Property Pregnancy_suckle_level_3_flag() As Boolean
            Get
                Return m_Pregnancy_suckle_level_3_flag
            End Get
            Set(ByVal value As Boolean)
                m_Pregnancy_suckle_level_3_flag = value
            End Set
        End Property

        Public Property Pregnancy_suckle_level_4_flag() As Boolean
            Get
                Return m_Pregnancy_suckle_level_4_flag
            End Get
            Set(ByVal value As Boolean)
                m_Pregnancy_suckle_level_4_flag = value
            End Set
        End Property

        Public Property Pregnancy_suckle_level_5_flag() As Boolean
            Get
                Return m_Pregnancy_suckle_level_5_flag
            End Get
            Set(ByVal value As Boolean)
                m_Pregnancy_suckle_level_5_flag = value
            End Set
        End Property

        Public Property Pregnancy_suckle_level_6_flag() As Boolean
            Get
                Return m_Pregnancy_suckle_level_6_flag
            End Get
            Set(ByVal value As Boolean)
                m_Pregnancy_suckle_level_6_flag = value
            End Set
        End Property

        ''' <summary>
        ''' The sex-level properties are plain accessors. Each value is stored exactly as assigned,
        ''' with no dependence on the other five levels.
        ''' </summary>
        Public Property Sex_level_1_flag() As Boolean
            Get
                Return m_Sex_level_1_flag
            End Get
            Set(ByVal value As Boolean)
                m_Sex_level_1_flag = value
            End Set
        End Property

        Public Property Sex_level_2_flag() As Boolean
            Get
                Return m_Sex_level_2_flag
            End Get
            Set(ByVal value As Boolean)
                m_Sex_level_2_flag = value
            End Set
        End Property

        Public Property Sex_level_3_flag() As Boolean
            Get
                Return m_Sex_level_3_flag
            End Get
            Set(ByVal value As Boolean)
                m_Sex_level_3_flag = value
            End Set
        End Property

        Public Property Sex_level_4_flag() As Boolean
            Get
                Return m_Sex_level_4_flag
            End Get
            Set(ByVal value As Boolean)
                m_Sex_level_4_flag = value
            End Set
        End Property

        Public Property Sex_level_5_flag() As Boolean
            Get
                Return m_Sex_level_5_flag
            End Get
            Set(ByVal value As Boolean)
                m_Sex_level_5_flag = value
            End Set
        End Property

        Public Property Sex_level_6_flag() As Boolean
            Get
                Return m_Sex_level_6_flag
            End Get
            Set(ByVal value As Boolean)
                m_Sex_level_6_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the single Teiou_byoumei field. This flag has no level number, so there
        ''' is no family of related properties to keep in step.
        ''' </summary>
        Public Property Teiou_byoumei_flag() As Boolean
            Get
                Return m_Teiou_byoumei_flag
            End Get
            Set(ByVal value As Boolean)
                m_Teiou_byoumei_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Dosage_flag is a plain accessor. Setting it does not touch Teiou_byoumei_flag or any
        ''' six-level group.
        ''' </summary>
        Public Property Dosage_flag() As Boolean
            Get
                Return m_Dosage_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dosage_flag = value
            End Set
        End Property

        ''' <summary>
        ''' The three save properties are plain accessors. Any rule that combines them has to be
        ''' applied by the code that reads them.
        ''' </summary>
        Public Property Select_medical_save_flag() As Boolean
            Get
                Return m_Select_medical_save_flag
            End Get
            Set(ByVal value As Boolean)
                m_Select_medical_save_flag = value
            End Set
        End Property

        Public Property Edit_medical_save_flag() As Boolean
            Get
                Return m_Edit_medical_save_flag
            End Get
            Set(ByVal value As Boolean)
                m_Edit_medical_save_flag = value
            End Set
        End Property

        Public Property Medical_record_save_flag() As Boolean
            Get
                Return m_Medical_record_save_flag
            End Get
            Set(ByVal value As Boolean)
                m_Medical_record_save_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Base_id accepts any Integer without a check. Its default is 0.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ''' <summary>
        ''' Create_date stores any Date, including Date.MinValue, exactly as given. No check
        ''' compares it with Update_date.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' Update_date is not checked against Create_date. An update earlier than the creation date
        ''' is stored without complaint.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        ''' <summary>
        ''' Update_user_id is not compared with Create_user_id. The same or different user ids are
        ''' both accepted.
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores any DataState value. Because an enum converts from its underlying
        ''' integer, even a number that matches no defined member can be assigned through a
        ''' conversion.
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Gives the base Model the row key. It returns the same field as Prescription_check_id.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' PrimaryID is read-only, so the key is changed through Prescription_check_id,
                ' which writes this same field. For example, after Prescription_check_id = 42 this
                ' getter returns 42.
                Return m_Prescription_check_id
            End Get
        End Property

#End Region

#Region "Constractor"

        ''' <summary>
        ''' Every Boolean starts as False, so an options row built this way has every check and save
        ''' flag off until set. Integer keys start at 0, and Date fields start at Date.MinValue.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Parameters follow field declaration order and are passed by position. Thirty-five
        ''' consecutive Boolean parameters, from incompatible_drugs_level_1_flag to
        ''' medical_record_save_flag, mean that a dropped or inserted argument shifts every later
        ''' flag without any compile error. Named arguments avoid that.
        ''' </summary>
        Public Sub New( _
                ByVal prescription_check_id As Integer, _
                ByVal staff_id As Integer, _
                ByVal incompatible_drugs_level_1_flag As Boolean, _
                ByVal incompatible_drugs_level_2_flag As Boolean, _
                ByVal incompatible_drugs_level_3_flag As Boolean, _
                ByVal incompatible_drugs_level_4_flag As Boolean, _
                ByVal incompatible_drugs_level_5_flag As Boolean, _
                ByVal incompatible_drugs_level_6_flag As Boolean, _
                ByVal contraindication_level_1_flag As Boolean, _
                ByVal contraindication_level_2_flag As Boolean, _
                ByVal contraindication_level_3_flag As Boolean, _
                ByVal contraindication_level_4_flag As Boolean, _
                ByVal contraindication_level_5_flag As Boolean, _
                ByVal contraindication_level_6_flag As Boolean, _
                ByVal target_age_level_1_flag As Boolean, _
                ByVal target_age_level_2_flag As Boolean, _
                ByVal target_age_level_3_flag As Boolean, _
                ByVal target_age_level_4_flag As Boolean, _
                ByVal target_age_level_5_flag As Boolean, _
                ByVal target_age_level_6_flag As Boolean, _
                ByVal pregnancy_suckle_level_1_flag As Boolean, _
                ByVal pregnancy_suckle_level_2_flag As Boolean, _
                ByVal pregnancy_suckle_level_3_flag As Boolean, _
                ByVal pregnancy_suckle_level_4_flag As Boolean, _
                ByVal pregnancy_suckle_level_5_flag As Boolean, _
                ByVal pregnancy_suckle_level_6_flag As Boolean, _
                ByVal sex_level_1_flag As Boolean, _
                ByVal sex_level_2_flag As Boolean, _
                ByVal sex_level_3_flag As Boolean, _
                ByVal sex_level_4_flag As Boolean, _
                ByVal sex_level_5_flag As Boolean, _
                ByVal sex_level_6_flag As Boolean, _
                ByVal teiou_byoumei_flag As Boolean, _
                ByVal dosage_flag As Boolean, _
                ByVal select_medical_save_flag As Boolean, _
                ByVal edit_medical_save_flag As Boolean, _
                ByVal medical_record_save_flag As Boolean, _
                ByVal base_id As Integer, _
                ByVal create_date As Date, _
                ByVal create_user_id As Integer, _
                ByVal update_date As Date, _
                ByVal update_user_id As Integer, _
                ByVal data_state As DataState _
                )

        End Sub

#End Region

    End Class

End Namespace
