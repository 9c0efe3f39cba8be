' Holds application-wide lookup data in Shared fields and turns ids into names using that data.
' Each list property fetches its data from the matching Manager the first time it is read while
' its field is Nothing, then returns that same instance on later reads. Clinic and Mask are
' fetched by base id through GetByBaseId instead of GetAll. The Get…Name functions search those
' lists one item at a time, and several build a full name by recursing up a parent id chain.
' Invalidate sets one domain's field back to Nothing, so the next property read fetches it again.
' TreatmentsTree returns filtered clones of its cached tree rather than the cache itself.
Imports FENDAZA.Managers
Imports FENDAZA.Business

Namespace Common
    ''' <summary>
    ''' Every member is Shared, so all callers in the process see one copy of each cached list and
    ''' one base id, and a reload triggered by one caller is visible to all others.
    ''' </summary>
    Public Class Cache
#Region "定数"
        Private Const m_Administrator As Integer = 1
        Public Shared ReadOnly Property Administrator() As Integer
            Get
                Return m_Administrator
            End Get
        End Property
#End Region

#Region "public"
        ''' <summary>
        ''' This list is built from the GPCodeCategory enum, not fetched from a manager. Invalidate
        ''' has no case for it, so once filled it keeps its contents for the life of the process.
        ''' </summary>
        Private Shared m_Gpcode_category_definition As List(Of Gpcode_category_definition)
        Public Shared ReadOnly Property Gpcode_category_definition() As List(Of Gpcode_category_definition)
            Get
                ' The empty list must exist before SetGpcode_category_definition runs, because
                ' that method appends to this field rather than assigning it.
                If m_Gpcode_category_definition Is Nothing Then
                    m_Gpcode_category_definition = New List(Of Gpcode_category_definition)
                    SetGpcode_category_definition()
                End If
                Return m_Gpcode_category_definition
            End Get
        End Property
        ''' <summary>
        ''' The list is loaded on first read, and the same List instance is then handed to every
        ''' caller. A caller that adds or removes entries changes what all later readers see until
        ''' Invalidate(Domains.Gpcode) clears the field. The other list properties below follow the
        ''' same pattern.
        ''' </summary>
        Private Shared m_Gpcodes As List(Of Gpcode)
        Public Shared ReadOnly Property Gpcodes() As List(Of Gpcode)
            Get
                If m_Gpcodes Is Nothing Then
                    m_Gpcodes = GpcodeManager.GetAll
                End If
                Return m_Gpcodes
            End Get
        End Property
        Private Shared m_Actionss As List(Of Actions)
        Public Shared ReadOnly Property Actionss() As List(Of Actions)
            Get
                If m_Actionss Is Nothing Then
                    m_Actionss = ActionsManager.GetAll
                End If
                Return m_Actionss
            End Get
        End Property
        Private Shared m_Goodss As List(Of Goods)
        Public Shared ReadOnly Property Goodss() As List(Of Goods)
            Get
                If m_Goodss Is Nothing Then
                    m_Goodss = GoodsManager.GetAll
                End If
                Return m_Goodss
            End Get
        End Property
        Private Shared m_Staffs As List(Of Staff)
        Public Shared ReadOnly Property Staffs() As List(Of Staff)
            Get
                If m_Staffs Is Nothing Then
                    ' GetAll is called with 0 here, whereas the other loaders in this class take
                    ' no argument.
                    m_Staffs = StaffManager.GetAll(0)
                End If
                Return m_Staffs
            End Get
        End Property
        Private Shared m_Treatments As List(Of Treatment)
        Public Shared ReadOnly Property Treatments() As List(Of Treatment)
            Get
                If m_Treatments Is Nothing Then
                    m_Treatments = TreatmentManager.GetAll
                End If
                Return m_Treatments
            End Get
        End Property
        Private Shared m_TreatmentsTree As List(Of Treatment)
        ''' <summary>
        ''' The Integer optionals default to Nothing, which is 0 in VB, so 0 for either id means no
        ''' filter on that field. refDate is nullable, and Nothing means no date was given.
        ''' </summary>
        Public Shared ReadOnly Property TreatmentsTree(Optional ByVal refDate As DateTime? = Nothing, Optional ByVal treatment_category_id As Integer = Nothing, Optional ByVal accounting_unit_id As Integer = Nothing) As List(Of Treatment)
            Get
                ' The unfiltered tree is fetched once with no date and zero ids. Every filter
                ' below runs in memory over this cached copy.
                If m_TreatmentsTree Is Nothing Then
                    m_TreatmentsTree = TreatmentManager.GetTreeAll(Nothing, 0, 0)
                End If
                ' Each call builds a new list of Clone results. Callers can therefore remove or
                ' reorder entries without touching m_TreatmentsTree, which ParentExpireCheck
                ' reads.
                Dim his As New List(Of Treatment)(From tr In m_TreatmentsTree Select CType(tr.Clone(), Treatment))

                ' With no date and no ids, every cloned entry is returned unfiltered.
                If refDate Is Nothing AndAlso accounting_unit_id = Nothing AndAlso treatment_category_id = Nothing Then
                    Return his
                ElseIf treatment_category_id <> Nothing OrElse accounting_unit_id <> Nothing Then
                    ' Example: with treatment_category_id 3 and accounting_unit_id 0, an entry in
                    ' category 5 is dropped by the category test. A category-3 entry survives
                    ' unless it expired before refDate or ParentExpireCheck reports an expired
                    ' ancestor. The accounting-unit test is skipped because its id is 0.
                    Return his.FindAll(Function(tr) If((tr.Expire_date <> Nothing AndAlso tr.Expire_date < refDate) OrElse _
                                                       If(treatment_category_id <> Nothing, tr.Treatment_category_id <> treatment_category_id, False) OrElse _
                                                       If(accounting_unit_id <> Nothing, tr.Accounting_unit_id <> accounting_unit_id, False) OrElse
                                                                      (tr.Parent_treatment_id <> Nothing AndAlso (tr.Parent_treatment_id = Nothing OrElse Not ParentExpireCheck(refDate, tr))), False, True))
                Else
                    ' Only refDate was given, so an entry is kept unless its own expire date, or
                    ' an ancestor's, falls before refDate.
                    Return his.FindAll(Function(tr) If((tr.Expire_date <> Nothing AndAlso tr.Expire_date < refDate) OrElse _
                                              (tr.Parent_treatment_id <> Nothing AndAlso (tr.Parent_treatment_id = Nothing OrElse Not ParentExpireCheck(refDate, tr))), False, True))
                End If

            End Get
        End Property

        ''' <summary>
        ''' Walks up the parent chain of target one level per recursive call. It returns False at
        ''' the first ancestor whose set Expire_date is earlier than dt, and True once it reaches an
        ''' ancestor whose parent id is 0.
        ''' </summary>
        Private Shared Function ParentExpireCheck(ByVal dt As DateTime?, ByVal target As Treatment) As Boolean
            ' Looks the parent up in the full cached tree, not in the filtered clone list, so an
            ' ancestor is checked even when the caller's filters removed it. First throws when no
            ' entry has that id, so every referenced parent id must be present in
            ' m_TreatmentsTree, which the TreatmentsTree getter has loaded before any call here.
            Dim parent As Treatment = m_TreatmentsTree.First(Function(pt) pt.Treatment_id = target.Parent_treatment_id)
            If parent Is Nothing Then Return True

            If parent.Expire_date <> Nothing Then
                ' When dt is Nothing, the comparison is lifted to a null Boolean?.
                ' GetValueOrDefault then gives False, so that ancestor counts as expired.
                Dim ret As Boolean? = parent.Expire_date >= dt
                If Not ret.GetValueOrDefault Then
                    Return False
                End If
            End If
            ' Example: for target C with parent B and grandparent A, B is checked first and then
            ' A. If B has no expire date and A's is before dt, the second call returns False and
            ' the first call passes that False back.
            If parent.Parent_treatment_id <> Nothing Then
                Return ParentExpireCheck(dt, parent)
            Else
                ' A parent id of 0 marks the top of the chain, so reaching it without an expired
                ' ancestor means the whole chain is valid.
                Return True
            End If
        End Function
        Private Shared m_Salers As List(Of Saler)
        Public Shared ReadOnly Property Salers() As List(Of Saler)
            Get
                If m_Salers Is Nothing Then
                    m_Salers = SalerManager.GetAll
                End If
                Return m_Salers
            End Get
        End Property
        Private Shared m_Institutions As List(Of Institution)
        Public Shared ReadOnly Property Institutions() As List(Of Institution)
            Get
                If m_Institutions Is Nothing Then
                    m_Institutions = InstitutionManager.GetAll
                End If
                Return m_Institutions
            End Get
        End Property
        Private Shared m_Shifts As List(Of Shift)
        Public Shared ReadOnly Property Shifts() As List(Of Shift)
            Get
                If m_Shifts Is Nothing Then
                    m_Shifts = ShiftManager.GetAll
                End If
                Return m_Shifts
            End Get
        End Property
        Private Shared m_Reservation_statuss As List(Of Reservation_status)
        Public Shared ReadOnly Property Reservation_statuss() As List(Of Reservation_status)
            Get
                If m_Reservation_statuss Is Nothing Then
                    m_Reservation_statuss = Reservation_statusManager.GetAll
                End If
                Return m_Reservation_statuss
            End Get
        End Property
        Private Shared m_Staff_jobs As List(Of Staff_job)
        Public Shared ReadOnly Property Staff_jobs() As List(Of Staff_job)
            Get
                If m_Staff_jobs Is Nothing Then
                    m_Staff_jobs = Staff_jobManager.GetAll
                End If
                Return m_Staff_jobs
            End Get
        End Property
        Private Shared m_Infections As List(Of Infection)
        Public Shared ReadOnly Property Infections() As List(Of Infection)
            Get
                If m_Infections Is Nothing Then
                    m_Infections = InfectionManager.GetAll
                End If
                Return m_Infections
            End Get
        End Property
        Private Shared m_Medical_record_categorys As List(Of Medical_record_category)
        Public Shared ReadOnly Property Medical_record_categorys() As List(Of Medical_record_category)
            Get
                If m_Medical_record_categorys Is Nothing Then
                    m_Medical_record_categorys = Medical_record_categoryManager.GetAll
                End If
                Return m_Medical_record_categorys
            End Get
        End Property
        Private Shared m_Special_notes As List(Of Special_note)
        Public Shared ReadOnly Property Special_notes() As List(Of Special_note)
            Get
                If m_Special_notes Is Nothing Then
                    m_Special_notes = Special_noteManager.GetAll
                End If
                Return m_Special_notes
            End Get
        End Property
        Private Shared m_Reservation_layouts As List(Of Reservation_layout)
        Public Shared ReadOnly Property Reservation_layouts() As List(Of Reservation_layout)
            Get
                If m_Reservation_layouts Is Nothing Then
                    m_Reservation_layouts = Reservation_layoutManager.GetAll
                End If
                Return m_Reservation_layouts
            End Get
        End Property
        Private Shared m_Accounting_units As List(Of Accounting_unit)
        Public Shared ReadOnly Property Accounting_units() As List(Of Accounting_unit)
            Get
                If m_Accounting_units Is Nothing Then
                    m_Accounting_units = Accounting_unitManager.GetAll
                End If
                Return m_Accounting_units
            End Get
        End Property
        Private Shared m_Treatment_users As List(Of Treatment_user)
        Public Shared ReadOnly Property Treatment_users() As List(Of Treatment_user)
            Get
                If m_Treatment_users Is Nothing Then
                    m_Treatment_users = Treatment_userManager.GetAll
                End If
                Return m_Treatment_users
            End Get
        End Property
        Private Shared m_Division_sets As List(Of Division_set)
        Public Shared ReadOnly Property Division_sets() As List(Of Division_set)
            Get
                If m_Division_sets Is Nothing Then
                    m_Division_sets = Division_setManager.GetAll
                End If
                Return m_Division_sets
            End Get
        End Property
        Private Shared m_Clinic As Clinic
        Public Shared ReadOnly Property Clinic() As Clinic
            Get
                If m_Clinic Is Nothing Then
                    ' The lookup is keyed by m_Base_id, which is 1 in this class and is not
                    ' changed by any code here.
                    m_Clinic = ClinicManager.GetByBaseId(m_Base_id)
                    If m_Clinic Is Nothing Then
                        ' A missing clinic row is treated as a configuration error. The exception
                        ' reaches the caller and the field stays Nothing, so the next read queries
                        ' again.
                        Throw New Exception("クリニック情報が設定されていません。")
                    End If
                End If
                Return m_Clinic
            End Get
        End Property
        Private Shared m_Mask As Mask
        Public Shared ReadOnly Property Mask() As Mask
            Get
                If m_Mask Is Nothing Then
                    m_Mask = MaskManager.GetByBaseId(m_Base_id)
                    If m_Mask Is Nothing Then
                        ' Unlike Clinic, a missing mask falls back to a default-constructed Mask.
                        ' This property therefore never returns Nothing, and the default Mask
                        ' stays cached until Invalidate(Domains.Mask).
                        m_Mask = New Mask
                    End If
                End If
                Return m_Mask
            End Get
        End Property
        Private Shared m_Accept_statuss As List(Of Accept_status)
        Public Shared ReadOnly Property Accept_statuss() As List(Of Accept_status)
            Get
                If m_Accept_statuss Is Nothing Then
                    m_Accept_statuss = Accept_statusManager.GetAll
                End If
                Return m_Accept_statuss
            End Get
        End Property

        Private Shared m_Accept_layouts As List(Of Accept_layout)
        Public Shared ReadOnly Property Accept_layouts() As List(Of Accept_layout)
            Get
                If m_Accept_layouts Is Nothing Then
                    m_Accept_layouts = Accept_layoutManager.GetAll
                End If
                Return m_Accept_layouts
            End Get
        End Property
        Private Shared m_Discounts As List(Of Discount)
        Public Shared ReadOnly Property Discounts() As List(Of Discount)
            Get
                If m_Discounts Is Nothing Then
                    m_Discounts = DiscountManager.GetAll
                End If
                Return m_Discounts
            End Get
        End Property

        Private Shared m_Tooth_states As List(Of Tooth_state)
        Public Shared ReadOnly Property Tooth_states() As List(Of Tooth_state)
            Get
                If m_Tooth_states Is Nothing Then
                    m_Tooth_states = Tooth_stateManager.GetAll
                End If
                Return m_Tooth_states
            End Get
        End Property
        Private Shared m_Server_infos As List(Of Server_info)
        Public Shared ReadOnly Property Server_infos() As List(Of Server_info)
            Get
                If m_Server_infos Is Nothing Then
                    m_Server_infos = Server_infoManager.GetAll
                End If
                Return m_Server_infos
            End Get
        End Property

        Private Shared m_Medicalrecord_templates As List(Of Medicalrecord_template)
        Public Shared ReadOnly Property Medicalrecord_templates() As List(Of Medicalrecord_template)
            Get
                If m_Medicalrecord_templates Is Nothing Then
                    m_Medicalrecord_templates = Medicalrecord_templateManager.GetAll
                End If
                Return m_Medicalrecord_templates
            End Get
        End Property
        Private Shared m_Treatment_categorys As List(Of Treatment_category)
        Public Shared ReadOnly Property Treatment_categorys() As List(Of Treatment_category)
            Get
                If m_Treatment_categorys Is Nothing Then
                    m_Treatment_categorys = Treatment_categoryManager.GetAll
                End If
                Return m_Treatment_categorys
            End Get
        End Property
        Private Shared m_Inspection_order_sets As List(Of Inspection_order_set)
        Public Shared ReadOnly Property Inspection_order_sets() As List(Of Inspection_order_set)
            Get
                If m_Inspection_order_sets Is Nothing Then
                    m_Inspection_order_sets = Inspection_order_setManager.GetAll
                End If
                Return m_Inspection_order_sets
            End Get
        End Property

        Private Shared _Users As List(Of Staff) = Nothing

        Private Shared m_CurrentUser As New Staff()

        ''' <summary>
        ''' Reading Gpcode_category_definition here builds the list from the enum on first use. The
        ''' search is one item at a time, and the function returns Nothing when no definition has
        ''' that category id.
        ''' </summary>
        Public Shared Function GetGpcode_category_definition(ByVal category As Enums.GPCodeCategory) As Gpcode_category_definition
            For Each gcd As Gpcode_category_definition In Gpcode_category_definition
                If gcd.Gpcode_category_id = category Then
                    Return gcd
                End If
            Next
            Return Nothing
        End Function


        Public Shared Function GetGpcodeName(ByVal gpcode_id As Integer) As String
            ' Ids of 0 or below return an empty string without reading Gpcodes, so they never
            ' trigger a load. An id not found in the list also yields an empty string. The other
            ' Get…Name lookups below follow the same two rules.
            If gpcode_id > 0 Then
                For Each gpcode As Gpcode In Gpcodes
                    If gpcode.Gpcode_id = gpcode_id Then
                        Return gpcode.Gpcode_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetActionsName(ByVal actions_id As Integer) As String
            If actions_id > 0 Then
                For Each actions As Actions In Actionss
                    If actions.Actions_id = actions_id Then
                        Return actions.Actions_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetGoodsName(ByVal goods_id As Integer) As String
            If goods_id > 0 Then
                For Each goods As Goods In Goodss
                    If goods.Goods_id = goods_id Then
                        ' The full name is built by putting the parent's full name and a space in
                        ' front of this name. For example, goods 12 named B, whose parent 4 is
                        ' named A with parent 0, gives "A B". The recursion ends only at a parent
                        ' id of 0, so the chain must not loop. A parent id missing from Goodss
                        ' contributes an empty string, giving " B".
                        If goods.Parent_goods_id = 0 Then
                            Return goods.Goods_name
                        Else
                            Return String.Format("{0} {1}", GetGoodsName(goods.Parent_goods_id), goods.Goods_name)
                        End If
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetStaffName(ByVal staff_id As Integer) As String
            If staff_id > 0 Then
                ' Staffs is the list loaded with StaffManager.GetAll(0), so a staff member absent
                ' from that list returns an empty string.
                For Each staff As Staff In Staffs
                    If staff.Staff_id = staff_id Then
                        Return staff.Staff_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetStaffNameKana(ByVal staff_id As Integer) As String
            If staff_id > 0 Then
                For Each staff As Staff In Staffs
                    If staff.Staff_id = staff_id Then
                        Return staff.Staff_name_kana
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetStaffShortName(ByVal staff_id As Integer) As String
            If staff_id > 0 Then
                For Each staff As Staff In Staffs
                    If staff.Staff_id = staff_id Then
                        Return staff.Short_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetTreatmentName(ByVal treatment_id As Integer) As String
            If treatment_id > 0 Then
                ' Names are resolved against the flat Treatments list rather than TreatmentsTree,
                ' so the date and category filters of TreatmentsTree play no part here. Ancestor
                ' names are joined with a space, as in GetGoodsName.
                For Each treatment As Treatment In Treatments
                    If treatment.Treatment_id = treatment_id Then
                        If treatment.Parent_treatment_id = 0 Then
                            Return treatment.Treatment_name
                        Else
                            Return String.Format("{0} {1}", GetTreatmentName(treatment.Parent_treatment_id), treatment.Treatment_name)
                        End If
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetTreatmentShortName(ByVal treatment_id As Integer) As String
            If treatment_id > 0 Then
                For Each treatment As Treatment In Treatments
                    If treatment.Treatment_id = treatment_id Then
                        If treatment.Parent_treatment_id = 0 Then
                            Return treatment.Short_name
                        Else
                            ' Short names are joined the same way. An ancestor whose Short_name is
                            ' empty still adds its separating space, so a child with short name X
                            ' under such a parent gives " X".
                            Return String.Format("{0} {1}", GetTreatmentShortName(treatment.Parent_treatment_id), treatment.Short_name)
                        End If
                    End If
                Next
            End If
            Return String.Empty
        End Function
        ''' <summary>
        ''' Reads Staffs exactly as GetStaffShortName does, so both return the same text for the
        ''' same id.
        ''' </summary>
        Public Shared Function GetTreatmentStaffShortName(ByVal treatment_staff_id As Integer) As String
            If treatment_staff_id > 0 Then
                For Each staff As Staff In Staffs
                    If staff.Staff_id = treatment_staff_id Then
                        Return staff.Short_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetTreatmentNameOnline(ByVal treatment_id As Integer) As String
            If treatment_id > 0 Then
                For Each treatment As Treatment In Treatments
                    If treatment.Treatment_id = treatment_id Then
                        If treatment.Parent_treatment_id = 0 Then
                            ' VB string equality treats Nothing as equal to String.Empty, so a
                            ' missing online name also falls back to Treatment_name.
                            If treatment.Online_reservation_name = String.Empty Then
                                Return treatment.Treatment_name
                            Else
                                Return treatment.Online_reservation_name
                            End If
                        Else
                            If treatment.Online_reservation_name = String.Empty Then
                                ' Levels are joined with " - " here rather than a space. For
                                ' example, a parent with online name P and a child with only
                                ' Treatment_name C gives "P - C". Each level picks its own name
                                ' independently.
                                Return String.Format("{0} - {1}", GetTreatmentNameOnline(treatment.Parent_treatment_id), treatment.Treatment_name)
                            Else
                                Return String.Format("{0} - {1}", GetTreatmentNameOnline(treatment.Parent_treatment_id), treatment.Online_reservation_name)
                            End If
                        End If
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetSalerName(ByVal salers_id As Integer) As String
            If salers_id > 0 Then
                For Each saler As Saler In Salers
                    If saler.Saler_id = salers_id Then
                        Return saler.Saler_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetInstitutionName(ByVal institution_id As Integer) As String
            If institution_id > 0 Then
                For Each institution As Institution In Institutions
                    If institution.Institution_id = institution_id Then
                        Return institution.Institution_name
                    End If
                Next
            End If
            Return String.Empty
        End Function

        Public Shared Function GetShiftName(ByVal shift_id As Integer) As String
            If shift_id > 0 Then
                For Each shift As Shift In Shifts
                    If shift.Shift_id = shift_id Then
                        Return shift.Shift_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetReservation_statusName(ByVal reservation_status_id As Integer) As String
            If reservation_status_id > 0 Then
                For Each reservation_status As Reservation_status In Reservation_statuss
                    If reservation_status.Reservation_status_id = reservation_status_id Then
                        Return reservation_status.Reservation_status_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetStaff_jobName(ByVal staff_job_id As Integer) As String
            If staff_job_id > 0 Then
                For Each staff_job As Staff_job In Staff_jobs
                    If staff_job.Staff_job_id = staff_job_id Then
                        Return staff_job.Staff_job_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetInfectionName(ByVal infection_id As Integer) As String
            If infection_id > 0 Then
                For Each infection As Infection In Infections
                    If infection.Infection_id = infection_id Then
                        Return infection.Infection_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        ''' <summary>
        ''' Returns the whole category object, not its name. The result is Nothing for an id of 0 or
        ''' below or for no match, so callers must check it before use.
        ''' </summary>
        Public Shared Function GetMedical_record_category(ByVal medical_record_category_id As Integer) As Medical_record_category
            If medical_record_category_id > 0 Then
                For Each medical_record_category As Medical_record_category In Medical_record_categorys
                    If medical_record_category.Medical_record_category_id = medical_record_category_id Then
                        Return medical_record_category
                    End If
                Next
            End If
            Return Nothing
        End Function
        ''' <summary>
        ''' Uses the same search as GetMedical_record_category but returns only the name, giving
        ''' String.Empty instead of Nothing when there is no match.
        ''' </summary>
        Public Shared Function GetMedical_record_categoryName(ByVal medical_record_category_id As Integer) As String
            If medical_record_category_id > 0 Then
                For Each medical_record_category As Medical_record_category In Medical_record_categorys
                    If medical_record_category.Medical_record_category_id = medical_record_category_id Then
                        Return medical_record_category.Medical_record_category_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetSpecialSymbol(ByVal special_note_id As Integer, Optional ByVal reservation_show As Boolean = False) As String
            If special_note_id > 0 Then
                For Each special_note As Special_note In Special_notes
                    If special_note.Special_note_id = special_note_id Then
                        ' With reservation_show True, a note whose Reservation_show_flag is False
                        ' returns an empty symbol. With the default False, the symbol is returned
                        ' whatever the flag is.
                        If reservation_show = True AndAlso special_note.Reservation_show_flag = False Then
                            Return String.Empty
                        Else
                            Return special_note.Symbol
                        End If
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetSpecialName(ByVal special_note_id As Integer) As String
            If special_note_id > 0 Then
                For Each special_note As Special_note In Special_notes
                    If special_note.Special_note_id = special_note_id Then
                        Return special_note.Special_note_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetReservation_layoutName(ByVal reservation_layout_id As Integer) As String
            If reservation_layout_id > 0 Then
                For Each reservation_layout As Reservation_layout In Reservation_layouts
                    If reservation_layout.Reservation_layout_id = reservation_layout_id Then
                        Return reservation_layout.Reservation_layout_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetAccounting_unitName(ByVal accounting_unit_id As Integer) As String
            If accounting_unit_id > 0 Then
                For Each accounting_unit As Accounting_unit In Accounting_units
                    If accounting_unit.Accounting_unit_id = accounting_unit_id Then
                        Return accounting_unit.Accounting_unit_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetTreatment_userName(ByVal treatment_user_id As Integer) As String
            If treatment_user_id > 0 Then
                For Each treatment_user As Treatment_user In Treatment_users
                    If treatment_user.Treatment_user_id = treatment_user_id Then
                        Return treatment_user.Treatment_user_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetDivision_setName(ByVal division_set_id As Integer) As String
            If division_set_id > 0 Then
                For Each division_set As Division_set In Division_sets
                    If division_set.Division_set_id = division_set_id Then
                        If division_set.Parent_division_set_id = 0 Then
                            Return division_set.Division_set_name
                        Else
                            ' Joins parent and child names the same way as GetGoodsName, with the
                            ' chain ending at a Parent_division_set_id of 0.
                            Return String.Format("{0} {1}", GetDivision_setName(division_set.Parent_division_set_id), division_set.Division_set_name)
                        End If
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetAccept_statusName(ByVal accept_status_id As Integer) As String
            If accept_status_id > 0 Then
                For Each accept_status As Accept_status In Accept_statuss
                    If accept_status.Accept_status_id = accept_status_id Then
                        Return accept_status.Accept_status_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetAcceptLayoutName(ByVal Accept_layout_id As Integer) As String
            If Accept_layout_id > 0 Then
                For Each Accept_layout As Accept_layout In Accept_layouts
                    If Accept_layout.Accept_layout_id = Accept_layout_id Then
                        Return Accept_layout.Accept_layout_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetDiscountName(ByVal Discount_id As Integer) As String
            If Discount_id > 0 Then
                For Each Discount As Discount In Discounts
                    If Discount.Discount_id = Discount_id Then
                        Return Discount.Discount_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetToothStateCode(ByVal Tooth_state_id As Integer) As String
            If Tooth_state_id > 0 Then
                For Each Tooth_state As Tooth_state In Tooth_states
                    If Tooth_state.Tooth_state_id = Tooth_state_id Then
                        Return Tooth_state.Tooth_state_code
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetServer_infoName(ByVal Server_info_id As Integer) As String
            If Server_info_id > 0 Then
                For Each Server_info As Server_info In Server_infos
                    If Server_info.Server_info_id = Server_info_id Then
                        Return Server_info.Server_info_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetMedicalrecord_templateName(ByVal Template_id As Integer) As String
            If Template_id > 0 Then
                For Each Medicalrecord_template As Medicalrecord_template In Medicalrecord_templates
                    If Medicalrecord_template.Template_id = Template_id Then
                        Return Medicalrecord_template.Template_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetTreatment_categoryName(ByVal treatment_category_id As Integer) As String
            If treatment_category_id > 0 Then
                For Each treatment_category As Treatment_category In Treatment_categorys
                    If treatment_category.Treatment_category_id = treatment_category_id Then
                        Return treatment_category.Treatment_category_name
                    End If
                Next
            End If
            Return String.Empty
        End Function
        Public Shared Function GetInspection_order_setName(ByVal inspection_order_set_id As Integer) As String
            If inspection_order_set_id > 0 Then
                For Each inspection_order_set As Inspection_order_set In Inspection_order_sets
                    If inspection_order_set.Inspection_order_set_id = inspection_order_set_id Then
                        If inspection_order_set.Parent_inspection_order_set_id = 0 Then
                            Return inspection_order_set.Inspection_order_set_name
                        Else
                            ' Joins parent and child names the same way as GetGoodsName, with the
                            ' chain ending at a Parent_inspection_order_set_id of 0.
                            Return String.Format("{0} {1}", GetInspection_order_setName(inspection_order_set.Parent_inspection_order_set_id), inspection_order_set.Inspection_order_set_name)
                        End If
                    End If
                Next
            End If
            Return String.Empty
        End Function
        ''' <summary>
        ''' Only the named domain's field is reset, and the next read of its property reloads it. A
        ''' Domains value not listed here leaves every field unchanged. Gpcode_category_definition
        ''' has no case, so it is never reset.
        ''' </summary>
        Public Shared Sub Invalidate(ByVal domains As Domains)
            Select Case domains
                Case Domains.Gpcode
                    m_Gpcodes = Nothing
                Case Domains.Actions
                    m_Actionss = Nothing
                Case Domains.Goods
                    m_Goodss = Nothing
                Case Domains.Staff
                    m_Staffs = Nothing
                Case Domains.Treatment
                    ' Treatment clears both the flat list and the tree, so TreatmentsTree and the
                    ' treatment name lookups reload together from TreatmentManager.
                    m_Treatments = Nothing
                    m_TreatmentsTree = Nothing
                Case Domains.Saler
                    m_Salers = Nothing
                Case Domains.Institution
                    m_Institutions = Nothing
                Case Domains.Shift
                    m_Shifts = Nothing
                Case Domains.Reservation_status
                    m_Reservation_statuss = Nothing
                Case Domains.Staff_job
                    m_Staff_jobs = Nothing
                Case Domains.Infection
                    m_Infections = Nothing
                Case Domains.Medical_record_category
                    m_Medical_record_categorys = Nothing
                Case Domains.Special_note
                    m_Special_notes = Nothing
                Case Domains.Reservation_layout
                    m_Reservation_layouts = Nothing
                Case Domains.Accounting_unit
                    m_Accounting_units = Nothing
                Case Domains.Treatment_user
                    m_Treatment_users = Nothing
                Case Domains.Division_set
                    m_Division_sets = Nothing
                Case Domains.Clinic
                    ' After this, the next read of Clinic queries by m_Base_id again and throws if
                    ' no clinic is found.
                    m_Clinic = Nothing
                Case Domains.Mask
                    m_Mask = Nothing
                Case Domains.Accept_status
                    m_Accept_statuss = Nothing
                Case Domains.Accept_layout
                    m_Accept_layouts = Nothing
                Case Domains.Discount
                    m_Discounts = Nothing
                Case Domains.Tooth_state
                    m_Tooth_states = Nothing
                Case Domains.Server_info
                    m_Server_infos = Nothing
                Case Domains.Treatment_category
                    m_Treatment_categorys = Nothing
                Case Domains.Inspection_order_set
                    m_Inspection_order_sets = Nothing
                Case Domains.Medicalrecord_template
                    m_Medicalrecord_templates = Nothing
            End Select
        End Sub

#End Region

        Private Shared Sub SetGpcode_category_definition()
            ' [Enum].GetValues returns members in ascending order of their underlying values, so
            ' the definitions list follows that order.
            For Each _category As Enums.GPCodeCategory In [Enum].GetValues(GetType(Enums.GPCodeCategory))
                Dim gcd As New Gpcode_category_definition
                gcd.Gpcode_category_id = _category
                gcd.Gpcode_category_name = Utility.GetEnumDescription(_category)
                ' Every category whose underlying value is at or below 保険 gets User_mente_flag
                ' True, and the rest get False. This depends on the numeric order of the enum's
                ' members.
                If _category <= Enums.GPCodeCategory.保険 Then
                    gcd.User_mente_flag = True
                Else
                    gcd.User_mente_flag = False
                End If
                m_Gpcode_category_definition.Add(gcd)
            Next
        End Sub


        ''' <summary>
        ''' 現在の本番の時間（同期済み）を取得します。
        ''' </summary>
        Public Shared Function CurrentTimeStamp() As DateTime
            ' Nothing is cached here, so every call goes to DataHandler.
            Return DataHandler.GetCurrentTimeStamp
        End Function
        ''' <summary>
        ''' Starts at 1, and no code in this class assigns it. Clinic and Mask load by it, and
        ''' CurrentBaseID returns it.
        ''' </summary>
        Private Shared m_Base_id As Integer = 1

        Public Shared Function CurrentBaseID() As Integer
            Return m_Base_id
        End Function

    End Class
End Namespace
