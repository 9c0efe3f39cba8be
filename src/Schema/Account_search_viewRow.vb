Option Explicit On
Option Strict On

Namespace Schema
    ''' <summary>
    ''' Represents strongly named DataRow class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Account_search_viewRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once in the constructor and never reassigned. Every accessor indexes the row by the
        ''' table's DataColumn objects, not by column-name strings. The class carries
        ''' DebuggerStepThrough, so stepping into any accessor in the debugger passes over it.
        ''' </summary>
        Private m_Account_search_viewTable As Account_search_viewTable

        ''' <summary>
        ''' Friend keeps construction inside the assembly. Callers get rows from the owning table,
        ''' which supplies the DataRowBuilder that binds the row to its columns.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' Has to come first: the row has no table until the base constructor runs, and the
            ' next line reads Me.Table.
            MyBase.New(rb)
            ' The cast throws InvalidCastException unless the builder's table is an
            ' Account_search_viewTable, so rows of this class can only belong to that table.
            ' Caching the typed table here means the accessors never cast Me.Table again on a read
            ' or write.
            Me.m_Account_search_viewTable = CType(Me.Table,Account_search_viewTable)
        End Sub

        '''<summary>
        '''アカウントID
        '''</summary>
        Public Property [Account_id] As Integer
            Get
                ' Reads the column's default version, which is the proposed value while an edit is
                ' open. A DBNull value throws InvalidCastException on conversion to Integer, and
                ' reading a deleted row throws DeletedRowInaccessibleException.
                Return CType(Me([m_Account_search_viewTable].[Account_idColumn]),Integer)
            End Get
            Set
                ' Writes through the DataRow indexer: column-change events fire and an Unchanged
                ' row becomes Modified until AcceptChanges. A value the column cannot hold raises
                ' an exception here, not at save time.
                Me([m_Account_search_viewTable].[Account_idColumn]) = value
            End Set
        End Property

        '''<summary>
        '''患者ID
        '''</summary>
        Public Property [Patient_id] As Integer
            Get
                ' Throws on DBNull; test IsPatient_idColumnNull before reading a row that may lack
                ' a patient.
                Return CType(Me([m_Account_search_viewTable].[Patient_idColumn]),Integer)
            End Get
            Set
                ' Only this row changes; related patient data here is not reloaded.
                Me([m_Account_search_viewTable].[Patient_idColumn]) = value
            End Set
        End Property

        '''<summary>
        '''診察券番号
        '''</summary>
        Public Property [Medical_no] As String
            Get
                ' This getter has no null branch of its own; test IsMedical_noColumnNull before
                ' reading when the column may be empty.
                Return CType(Me([m_Account_search_viewTable].[Medical_noColumn]),String)
            End Get
            Set
                ' The number is stored as given, with no format check.
                Me([m_Account_search_viewTable].[Medical_noColumn]) = value
            End Set
        End Property

        '''<summary>
        '''患者氏名
        '''</summary>
        Public Property [Patient_name] As String
            Get
                ' No null handling here; test IsPatient_nameColumnNull before reading.
                Return CType(Me([m_Account_search_viewTable].[Patient_nameColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Patient_nameColumn]) = value
            End Set
        End Property

        '''<summary>
        '''来院日
        '''</summary>
        Public Property [Pay_date] As Date
            Get
                ' Pay_date holds a Date while Pay_time is a separate String column. This getter
                ' returns only the stored Date and does not merge the two.
                Return CType(Me([m_Account_search_viewTable].[Pay_dateColumn]),Date)
            End Get
            Set
                Me([m_Account_search_viewTable].[Pay_dateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''時間
        '''</summary>
        Public Property [Pay_time] As String
            Get
                ' The time is kept as text apart from Pay_date; it is neither parsed nor
                ' format-checked here.
                Return CType(Me([m_Account_search_viewTable].[Pay_timeColumn]),String)
            End Get
            Set
                ' Any string is accepted; whether it matches Pay_date is not checked.
                Me([m_Account_search_viewTable].[Pay_timeColumn]) = value
            End Set
        End Property

        '''<summary>
        '''広告ID
        '''</summary>
        Public Property [Advertise_id] As Integer
            Get
                ' Advertise_id and Advertise_name are read separately; no lookup joins them in
                ' this row.
                Return CType(Me([m_Account_search_viewTable].[Advertise_idColumn]),Integer)
            End Get
            Set
                ' Changing the id leaves Advertise_name as it was.
                Me([m_Account_search_viewTable].[Advertise_idColumn]) = value
            End Set
        End Property

        '''<summary>
        '''広告名
        '''</summary>
        Public Property [Advertise_name] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Advertise_nameColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Advertise_nameColumn]) = value
            End Set
        End Property

        '''<summary>
        '''科ID
        '''</summary>
        Public Property [Accounting_unit_id] As Integer
            Get
                ' The unit id and Accounting_unit_name are independent columns. Setting one here
                ' neither looks up nor updates the other.
                Return CType(Me([m_Account_search_viewTable].[Accounting_unit_idColumn]),Integer)
            End Get
            Set
                ' Only the id changes; Accounting_unit_name keeps its old text unless written as
                ' well.
                Me([m_Account_search_viewTable].[Accounting_unit_idColumn]) = value
            End Set
        End Property

        '''<summary>
        '''科名
        '''</summary>
        Public Property [Accounting_unit_name] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Accounting_unit_nameColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Accounting_unit_nameColumn]) = value
            End Set
        End Property

        '''<summary>
        '''割引ID
        '''</summary>
        Public Property [Discount_id] As Integer
            Get
                ' Read as stored; a DBNull id, where no discount applies, throws here and must be
                ' tested with IsDiscount_idColumnNull.
                Return CType(Me([m_Account_search_viewTable].[Discount_idColumn]),Integer)
            End Get
            Set
                ' Discount_name is not refreshed when the id changes.
                Me([m_Account_search_viewTable].[Discount_idColumn]) = value
            End Set
        End Property

        '''<summary>
        '''割引名称
        '''</summary>
        Public Property [Discount_name] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Discount_nameColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Discount_nameColumn]) = value
            End Set
        End Property

        '''<summary>
        '''合計金額(税抜)
        '''</summary>
        Public Property [Amount_total_at] As Decimal
            Get
                ' Tax-excluded total, read as stored. A DBNull column throws on conversion to
                ' Decimal, so a missing amount must be detected with IsAmount_total_atColumnNull
                ' rather than assumed to be zero.
                Return CType(Me([m_Account_search_viewTable].[Amount_total_atColumn]),Decimal)
            End Get
            Set
                ' Does not adjust Amount_total or Amount_total_tax.
                Me([m_Account_search_viewTable].[Amount_total_atColumn]) = value
            End Set
        End Property

        '''<summary>
        '''合計金額(消費税)
        '''</summary>
        Public Property [Amount_total_tax] As Decimal
            Get
                ' Stored separately from the other two totals; no rounding or recomputation
                ' happens here.
                Return CType(Me([m_Account_search_viewTable].[Amount_total_taxColumn]),Decimal)
            End Get
            Set
                ' Writing the tax amount leaves both totals unchanged.
                Me([m_Account_search_viewTable].[Amount_total_taxColumn]) = value
            End Set
        End Property

        '''<summary>
        '''合計金額(税込)
        '''</summary>
        Public Property [Amount_total] As Decimal
            Get
                ' Returned as stored. The row does not add Amount_total_at and Amount_total_tax to
                ' produce it, so after either part changes, this column has to be written too.
                Return CType(Me([m_Account_search_viewTable].[Amount_totalColumn]),Decimal)
            End Get
            Set
                ' Updates only this column; the tax-excluded and tax amounts are left as they
                ' were.
                Me([m_Account_search_viewTable].[Amount_totalColumn]) = value
            End Set
        End Property

        '''<summary>
        '''合計金額(入金額換算)(税抜)
        '''</summary>
        Public Property [Amount_total_at_true] As Decimal
            Get
                ' The _true totals are separate columns from Amount_total_at, Amount_total_tax and
                ' Amount_total; this row never copies one set into the other.
                Return CType(Me([m_Account_search_viewTable].[Amount_total_at_trueColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_total_at_trueColumn]) = value
            End Set
        End Property

        '''<summary>
        '''合計金額(入金額換算)(消費税)
        '''</summary>
        Public Property [Amount_total_tax_true] As Decimal
            Get
                ' Read as stored; not derived from Amount_total_at_true or Amount_total_true.
                Return CType(Me([m_Account_search_viewTable].[Amount_total_tax_trueColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_total_tax_trueColumn]) = value
            End Set
        End Property

        '''<summary>
        '''合計金額(入金額換算)(税込)
        '''</summary>
        Public Property [Amount_total_true] As Decimal
            Get
                ' Independent of Amount_total: the two can differ, and nothing here reconciles
                ' them.
                Return CType(Me([m_Account_search_viewTable].[Amount_total_trueColumn]),Decimal)
            End Get
            Set
                ' Updates only this column; the other _true amounts are not recalculated.
                Me([m_Account_search_viewTable].[Amount_total_trueColumn]) = value
            End Set
        End Property

        '''<summary>
        '''コース残
        '''</summary>
        Public Property [Course_balance_total] As Decimal
            Get
                ' The course balance is stored, not computed from any payment column.
                Return CType(Me([m_Account_search_viewTable].[Course_balance_totalColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Course_balance_totalColumn]) = value
            End Set
        End Property

        '''<summary>
        '''預り金額
        '''</summary>
        Public Property [Amount_deposit] As Decimal
            Get
                ' Deposit held, read as stored. Applying the deposit in the appropriation columns
                ' does not reduce this value here.
                Return CType(Me([m_Account_search_viewTable].[Amount_depositColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_depositColumn]) = value
            End Set
        End Property

        '''<summary>
        '''未収金額
        '''</summary>
        Public Property [Amount_receipt_uncollect] As Decimal
            Get
                ' Uncollected amount for this receipt; independent of Amount_uncollect and
                ' Uncollect_payment_date in this row.
                Return CType(Me([m_Account_search_viewTable].[Amount_receipt_uncollectColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_receipt_uncollectColumn]) = value
            End Set
        End Property

        '''<summary>
        '''今回収納時の消費税額
        '''</summary>
        Public Property [Amount_add_tax] As Decimal
            Get
                ' Tax at this collection, stored on its own; not derived from Amount_receipt_all.
                Return CType(Me([m_Account_search_viewTable].[Amount_add_taxColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_add_taxColumn]) = value
            End Set
        End Property

        '''<summary>
        '''今回受領金額
        '''</summary>
        Public Property [Amount_receipt_all] As Decimal
            Get
                ' Read as stored. The row does not sum the cash, bank, card and point amounts into
                ' this figure.
                Return CType(Me([m_Account_search_viewTable].[Amount_receipt_allColumn]),Decimal)
            End Get
            Set
                ' Changing this leaves the individual payment-method columns as they were.
                Me([m_Account_search_viewTable].[Amount_receipt_allColumn]) = value
            End Set
        End Property

        '''<summary>
        '''現金
        '''</summary>
        Public Property [Amount_cash] As Decimal
            Get
                ' A DBNull cash amount throws on conversion rather than reading as zero; callers
                ' that total payments must test IsAmount_cashColumnNull first.
                Return CType(Me([m_Account_search_viewTable].[Amount_cashColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_cashColumn]) = value
            End Set
        End Property

        '''<summary>
        '''ポイント充当
        '''</summary>
        Public Property [Amount_point_appropriation] As Decimal
            Get
                ' Read as stored. Point balances and Point_member_flag are not consulted here.
                Return CType(Me([m_Account_search_viewTable].[Amount_point_appropriationColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_point_appropriationColumn]) = value
            End Set
        End Property

        '''<summary>
        '''小切手等
        '''</summary>
        Public Property [Amount_bank] As Decimal
            Get
                ' Throws on DBNull; test IsAmount_bankColumnNull first when no check or transfer
                ' was taken.
                Return CType(Me([m_Account_search_viewTable].[Amount_bankColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_bankColumn]) = value
            End Set
        End Property

        '''<summary>
        '''預り金充当_現金
        '''</summary>
        Public Property [Amount_deposit_appropriation_cash] As Decimal
            Get
                ' The three deposit-appropriation columns (cash, bank, card) are separate; none is
                ' derived from Amount_deposit in this row.
                Return CType(Me([m_Account_search_viewTable].[Amount_deposit_appropriation_cashColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_deposit_appropriation_cashColumn]) = value
            End Set
        End Property

        '''<summary>
        '''預り金充当_小切手等
        '''</summary>
        Public Property [Amount_deposit_appropriation_bank] As Decimal
            Get
                ' Read as stored; not linked to Amount_bank.
                Return CType(Me([m_Account_search_viewTable].[Amount_deposit_appropriation_bankColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_deposit_appropriation_bankColumn]) = value
            End Set
        End Property

        '''<summary>
        '''預り金充当_カード
        '''</summary>
        Public Property [Amount_deposit_appropriation_card] As Decimal
            Get
                ' Read as stored; not included in Amount_card_total by this row.
                Return CType(Me([m_Account_search_viewTable].[Amount_deposit_appropriation_cardColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_deposit_appropriation_cardColumn]) = value
            End Set
        End Property

        '''<summary>
        '''カード合計
        '''</summary>
        Public Property [Amount_card_total] As Decimal
            Get
                ' Its own column. The row does not sum Amount_deposit_appropriation_card or any
                ' other amount into it.
                Return CType(Me([m_Account_search_viewTable].[Amount_card_totalColumn]),Decimal)
            End Get
            Set
                ' Writing the card total does not split or adjust any other amount.
                Me([m_Account_search_viewTable].[Amount_card_totalColumn]) = value
            End Set
        End Property

        '''<summary>
        '''未収発生日
        '''</summary>
        Public Property [Uncollect_payment_date] As Date
            Get
                ' Throws when no uncollected date exists, because DBNull cannot convert to Date;
                ' IsUncollect_payment_dateColumnNull tells the two apart.
                Return CType(Me([m_Account_search_viewTable].[Uncollect_payment_dateColumn]),Date)
            End Get
            Set
                Me([m_Account_search_viewTable].[Uncollect_payment_dateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''未収金
        '''</summary>
        Public Property [Amount_uncollect] As Decimal
            Get
                ' Read as stored; the row does not compare it with Amount_receipt_uncollect or
                ' clear it when payment is recorded.
                Return CType(Me([m_Account_search_viewTable].[Amount_uncollectColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_uncollectColumn]) = value
            End Set
        End Property

        '''<summary>
        '''累計
        '''</summary>
        Public Property [Amount_pay_all] As Decimal
            Get
                ' The cumulative figure is a stored column, not a running sum kept by this row.
                Return CType(Me([m_Account_search_viewTable].[Amount_pay_allColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[Amount_pay_allColumn]) = value
            End Set
        End Property

        '''<summary>
        '''ポイント付与済フラグ
        '''</summary>
        Public Property [Point_add_flag] As Boolean
            Get
                ' A Boolean read this way cannot express "not set". A DBNull column throws on
                ' conversion, so IsPoint_add_flagColumnNull is what separates unset from False.
                Return CType(Me([m_Account_search_viewTable].[Point_add_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Point_add_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''紹介ポイント対象フラグ
        '''</summary>
        Public Property [Introduce_point_flag] As Boolean
            Get
                ' Throws if the column is DBNull; a null flag is not read as False.
                Return CType(Me([m_Account_search_viewTable].[Introduce_point_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Introduce_point_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''誕生月ポイント対象フラグ
        '''</summary>
        Public Property [Birthmonth_point_flag] As Boolean
            Get
                ' Same as the other flags: null throws, it does not default to False.
                Return CType(Me([m_Account_search_viewTable].[Birthmonth_point_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Birthmonth_point_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''保険区分(初期:なし)
        '''</summary>
        Public Property [Insurance_kbn] As FENDAZA.Common.Enums.InsuranceKbn
            Get
                ' The value is converted to Integer before the enum cast, so a null column throws
                ' at that first step. The enum cast checks nothing: a stored code with no
                ' InsuranceKbn member comes back as an unnamed enum value, not an error, so a
                ' Select Case on it needs a Case Else.
                Return CType(CType(Me([m_Account_search_viewTable].[Insurance_kbnColumn]),Integer),FENDAZA.Common.Enums.InsuranceKbn)
            End Get
            Set
                ' No range check is made. Any InsuranceKbn value, named or not, goes to the
                ' column, and the column's own type decides whether it is accepted.
                Me([m_Account_search_viewTable].[Insurance_kbnColumn]) = value
            End Set
        End Property

        '''<summary>
        '''仮登録フラグ
        '''</summary>
        Public Property [Tempreg_flag] As Boolean
            Get
                ' A temporary-registration row with a DBNull flag throws here; test
                ' IsTempreg_flagColumnNull first.
                Return CType(Me([m_Account_search_viewTable].[Tempreg_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Tempreg_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''領収書印刷済みフラグ
        '''</summary>
        Public Property [Print_receipt_flag] As Boolean
            Get
                ' Read as stored. Printing a receipt elsewhere does not set this from within the
                ' row.
                Return CType(Me([m_Account_search_viewTable].[Print_receipt_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Print_receipt_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''備考内容（最大４０文字）
        '''</summary>
        Public Property [Remarks] As String
            Get
                ' The summary gives a 40-character limit, but neither the getter nor the setter
                ' checks length. Any limit comes from the column's MaxLength, which rejects a
                ' longer value with an exception when it is set.
                Return CType(Me([m_Account_search_viewTable].[RemarksColumn]),String)
            End Get
            Set
                ' No trimming or length check is done; the text goes straight to the column.
                Me([m_Account_search_viewTable].[RemarksColumn]) = value
            End Set
        End Property

        '''<summary>
        '''名前カナ
        '''</summary>
        Public Property [Patient_name_kana] As String
            Get
                ' Not derived from Patient_name; the kana reading is stored on its own.
                Return CType(Me([m_Account_search_viewTable].[Patient_name_kanaColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Patient_name_kanaColumn]) = value
            End Set
        End Property

        '''<summary>
        '''結婚フラグ(初期未選択：夫・婦)
        '''</summary>
        Public Property [Marriage_flag] As Boolean
            Get
                ' The summary calls this initially unselected. That state exists only as DBNull,
                ' which IsMarriage_flagColumnNull reports; the getter itself returns only True or
                ' False and throws on null.
                Return CType(Me([m_Account_search_viewTable].[Marriage_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Marriage_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''旧姓
        '''</summary>
        Public Property [Birth_name] As String
            Get
                ' Read as stored; not linked to Marriage_flag.
                Return CType(Me([m_Account_search_viewTable].[Birth_nameColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Birth_nameColumn]) = value
            End Set
        End Property

        '''<summary>
        '''領収書宛名用
        '''</summary>
        Public Property [Receipt_name] As String
            Get
                ' The receipt addressee is its own column, not copied from Patient_name.
                Return CType(Me([m_Account_search_viewTable].[Receipt_nameColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Receipt_nameColumn]) = value
            End Set
        End Property

        '''<summary>
        '''性別区分(初期未選択：男性・女性)
        '''</summary>
        Public Property [Sex_kbn] As FENDAZA.Common.Enums.Sex
            Get
                ' Same two-step conversion as Insurance_kbn. A null column throws at the Integer
                ' step, and an unlisted number passes the Sex cast unchanged. The summary calls
                ' this initially unselected; only IsSex_kbnColumnNull can report that state, not
                ' this getter.
                Return CType(CType(Me([m_Account_search_viewTable].[Sex_kbnColumn]),Integer),FENDAZA.Common.Enums.Sex)
            End Get
            Set
                ' The enum is written as given, with no check that it is a defined Sex member.
                Me([m_Account_search_viewTable].[Sex_kbnColumn]) = value
            End Set
        End Property

        '''<summary>
        '''生年月日
        '''</summary>
        Public Property [Birth_date] As Date
            Get
                ' Read as stored. Throws on DBNull, so a patient with no recorded birth date must
                ' be checked with IsBirth_dateColumnNull first.
                Return CType(Me([m_Account_search_viewTable].[Birth_dateColumn]),Date)
            End Get
            Set
                ' Writing Birth_date does not update Age.
                Me([m_Account_search_viewTable].[Birth_dateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''年齢
        '''</summary>
        Public Property [Age] As Integer
            Get
                ' Age is a column of its own and is read as stored. Nothing in this row recomputes
                ' it from Birth_date, so the two can disagree when only one is written.
                Return CType(Me([m_Account_search_viewTable].[AgeColumn]),Integer)
            End Get
            Set
                ' Writing Age leaves Birth_date untouched.
                Me([m_Account_search_viewTable].[AgeColumn]) = value
            End Set
        End Property

        '''<summary>
        '''自宅電話番号
        '''</summary>
        Public Property [Home_phone] As String
            Get
                ' Read as stored; no format check applies to the number.
                Return CType(Me([m_Account_search_viewTable].[Home_phoneColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Home_phoneColumn]) = value
            End Set
        End Property

        '''<summary>
        '''自宅連絡可フラグ
        '''</summary>
        Public Property [Contactable_home_phone_flag] As Boolean
            Get
                ' The contact-permission flags are independent of the phone numbers: a True flag
                ' does not imply Home_phone is set.
                Return CType(Me([m_Account_search_viewTable].[Contactable_home_phone_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Contactable_home_phone_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''携帯電話番号
        '''</summary>
        Public Property [Mobile_phone] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Mobile_phoneColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Mobile_phoneColumn]) = value
            End Set
        End Property

        '''<summary>
        '''携帯連絡可フラグ
        '''</summary>
        Public Property [Contactable_mobile_phone_flag] As Boolean
            Get
                ' Independent of Mobile_phone; either can be null while the other has a value.
                Return CType(Me([m_Account_search_viewTable].[Contactable_mobile_phone_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Contactable_mobile_phone_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''FAX番号
        '''</summary>
        Public Property [Fax] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[FaxColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[FaxColumn]) = value
            End Set
        End Property

        '''<summary>
        '''FAX連絡可フラグ
        '''</summary>
        Public Property [Contactable_fax_flag] As Boolean
            Get
                ' Read as stored; does not depend on Fax being present.
                Return CType(Me([m_Account_search_viewTable].[Contactable_fax_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Contactable_fax_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''電話先演者区分(初期なし)
        '''</summary>
        Public Property [Call_by_kbn] As FENDAZA.Common.Enums.CallBy
            Get
                ' A null column throws before the CallBy cast is reached. An undefined code
                ' survives the cast as a bare number rather than raising an error.
                Return CType(CType(Me([m_Account_search_viewTable].[Call_by_kbnColumn]),Integer),FENDAZA.Common.Enums.CallBy)
            End Get
            Set
                ' Written without checking the value against the CallBy members.
                Me([m_Account_search_viewTable].[Call_by_kbnColumn]) = value
            End Set
        End Property

        '''<summary>
        '''電話先演者備考内容（最大40文字）
        '''</summary>
        Public Property [Call_by_memo] As String
            Get
                ' The 40-character limit in the summary is not checked by this accessor.
                Return CType(Me([m_Account_search_viewTable].[Call_by_memoColumn]),String)
            End Get
            Set
                ' Stored as given; a longer memo is rejected only if the column's MaxLength says
                ' so.
                Me([m_Account_search_viewTable].[Call_by_memoColumn]) = value
            End Set
        End Property

        '''<summary>
        '''携帯メールアドレス
        '''</summary>
        Public Property [Mail_personal] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Mail_personalColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Mail_personalColumn]) = value
            End Set
        End Property

        '''<summary>
        '''メール配信可フラグ
        '''</summary>
        Public Property [Mail_personal_allowed_flag] As Boolean
            Get
                ' The mail-allowed flag and Mail_personal are separate columns; a True flag does
                ' not guarantee an address.
                Return CType(Me([m_Account_search_viewTable].[Mail_personal_allowed_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Mail_personal_allowed_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''PCメールアドレス
        '''</summary>
        Public Property [Mail_mobile] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Mail_mobileColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Mail_mobileColumn]) = value
            End Set
        End Property

        '''<summary>
        '''メール配信可フラグ
        '''</summary>
        Public Property [Mail_mobile_allowed_flag] As Boolean
            Get
                ' Separate from Mail_mobile; a True flag does not guarantee an address.
                Return CType(Me([m_Account_search_viewTable].[Mail_mobile_allowed_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Mail_mobile_allowed_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''自宅郵便番号
        '''</summary>
        Public Property [Zip_code_home] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Zip_code_homeColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Zip_code_homeColumn]) = value
            End Set
        End Property

        '''<summary>
        '''自宅住所1
        '''</summary>
        Public Property [Address_home1] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Address_home1Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Address_home1Column]) = value
            End Set
        End Property

        '''<summary>
        '''自宅住所2
        '''</summary>
        Public Property [Address_home2] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Address_home2Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Address_home2Column]) = value
            End Set
        End Property

        '''<summary>
        '''自宅DM可否フラグ
        '''</summary>
        Public Property [Dm_home_flag] As Boolean
            Get
                ' Home mailing permission is read as stored, whether or not a home address exists.
                Return CType(Me([m_Account_search_viewTable].[Dm_home_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Dm_home_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''その他名称（8文字）
        '''</summary>
        Public Property [Other_name] As String
            Get
                ' The summary gives 8 characters; this accessor does not enforce that.
                Return CType(Me([m_Account_search_viewTable].[Other_nameColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Other_nameColumn]) = value
            End Set
        End Property

        '''<summary>
        '''その他郵便番号
        '''</summary>
        Public Property [Zip_code_other] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Zip_code_otherColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Zip_code_otherColumn]) = value
            End Set
        End Property

        '''<summary>
        '''その他住所1
        '''</summary>
        Public Property [Address_other1] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Address_other1Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Address_other1Column]) = value
            End Set
        End Property

        '''<summary>
        '''その他住所2
        '''</summary>
        Public Property [Address_other2] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Address_other2Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Address_other2Column]) = value
            End Set
        End Property

        '''<summary>
        '''その他DM可否フラグ
        '''</summary>
        Public Property [Dm_other_flag] As Boolean
            Get
                ' Read as stored, independent of Address_other1 and Address_other2.
                Return CType(Me([m_Account_search_viewTable].[Dm_other_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Dm_other_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''初診日
        '''</summary>
        Public Property [First_visit_date] As Date
            Get
                ' Read as stored; throws when no first-visit date is recorded.
                Return CType(Me([m_Account_search_viewTable].[First_visit_dateColumn]),Date)
            End Get
            Set
                Me([m_Account_search_viewTable].[First_visit_dateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''注意点
        '''</summary>
        Public Property [Precautions] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[PrecautionsColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[PrecautionsColumn]) = value
            End Set
        End Property

        '''<summary>
        '''ご職業
        '''</summary>
        Public Property [Occupation_name] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Occupation_nameColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Occupation_nameColumn]) = value
            End Set
        End Property

        '''<summary>
        '''死亡フラグ
        '''</summary>
        Public Property [Death_flag] As Boolean
            Get
                ' Independent of Death_date. The row neither requires a date when this flag is
                ' True nor clears the date when it becomes False.
                Return CType(Me([m_Account_search_viewTable].[Death_flagColumn]),Boolean)
            End Get
            Set
                ' Only the flag changes; Death_date keeps whatever it held.
                Me([m_Account_search_viewTable].[Death_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''死亡日
        '''</summary>
        Public Property [Death_date] As Date
            Get
                ' When no date is recorded the column is DBNull and this conversion throws
                ' InvalidCastException; check IsDeath_dateColumnNull first.
                Return CType(Me([m_Account_search_viewTable].[Death_dateColumn]),Date)
            End Get
            Set
                Me([m_Account_search_viewTable].[Death_dateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''ポイント会員フラグ
        '''</summary>
        Public Property [Point_member_flag] As Boolean
            Get
                ' Throws on DBNull rather than reading as non-member.
                Return CType(Me([m_Account_search_viewTable].[Point_member_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Point_member_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''紹介者名
        '''</summary>
        Public Property [Introduce_name] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Introduce_nameColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Introduce_nameColumn]) = value
            End Set
        End Property

        '''<summary>
        '''特殊１名称
        '''</summary>
        Public Property [Special_name1] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Special_name1Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Special_name1Column]) = value
            End Set
        End Property

        '''<summary>
        '''特殊２名称
        '''</summary>
        Public Property [Special_name2] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Special_name2Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Special_name2Column]) = value
            End Set
        End Property

        '''<summary>
        '''特殊３名称
        '''</summary>
        Public Property [Special_name3] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Special_name3Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Special_name3Column]) = value
            End Set
        End Property

        '''<summary>
        '''身長
        '''</summary>
        Public Property [Height] As Decimal
            Get
                ' Decimal read with no unit conversion or rounding; DBNull throws.
                Return CType(Me([m_Account_search_viewTable].[HeightColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[HeightColumn]) = value
            End Set
        End Property

        '''<summary>
        '''体重
        '''</summary>
        Public Property [Weight] As Decimal
            Get
                ' Decimal read as stored; DBNull throws.
                Return CType(Me([m_Account_search_viewTable].[WeightColumn]),Decimal)
            End Get
            Set
                Me([m_Account_search_viewTable].[WeightColumn]) = value
            End Set
        End Property

        '''<summary>
        '''ＲＨ型（プルダウン）
        '''</summary>
        Public Property [Blood_rhway_kbn] As FENDAZA.Common.Enums.BloodRhway
            Get
                ' Goes through Integer, so the stored value must be numeric. A code outside
                ' BloodRhway is returned as it is, not rejected.
                Return CType(CType(Me([m_Account_search_viewTable].[Blood_rhway_kbnColumn]),Integer),FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set
                ' Any BloodRhway value is passed to the column unchecked.
                Me([m_Account_search_viewTable].[Blood_rhway_kbnColumn]) = value
            End Set
        End Property

        '''<summary>
        '''ＡＢ型（プルダウン）
        '''</summary>
        Public Property [Blood_abway_kbn] As FENDAZA.Common.Enums.BloodAbway
            Get
                ' Same conversion as Blood_rhway_kbn: null throws, and unknown codes come back as
                ' unnamed BloodAbway values.
                Return CType(CType(Me([m_Account_search_viewTable].[Blood_abway_kbnColumn]),Integer),FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set
                ' The BloodAbway value is stored with no membership check.
                Me([m_Account_search_viewTable].[Blood_abway_kbnColumn]) = value
            End Set
        End Property

        '''<summary>
        '''喫煙フラグ
        '''</summary>
        Public Property [Smoking_flag] As Boolean
            Get
                ' Smoking_flag and Smoking_detail are independent; a False flag does not clear the
                ' detail text.
                Return CType(Me([m_Account_search_viewTable].[Smoking_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Smoking_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''喫煙詳細
        '''</summary>
        Public Property [Smoking_detail] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Smoking_detailColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Smoking_detailColumn]) = value
            End Set
        End Property

        '''<summary>
        '''飲酒フラグ
        '''</summary>
        Public Property [Drinking_flag] As Boolean
            Get
                ' Drinking_flag and Drinking_detail are independent columns.
                Return CType(Me([m_Account_search_viewTable].[Drinking_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Drinking_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''飲酒詳細
        '''</summary>
        Public Property [Drinking_detail] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Drinking_detailColumn]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Drinking_detailColumn]) = value
            End Set
        End Property

        '''<summary>
        '''感染内容
        '''</summary>
        Public Property [Infection_name1] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Infection_name1Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Infection_name1Column]) = value
            End Set
        End Property

        '''<summary>
        '''感染内容2
        '''</summary>
        Public Property [Infection_name2] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Infection_name2Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Infection_name2Column]) = value
            End Set
        End Property

        '''<summary>
        '''感染内容3
        '''</summary>
        Public Property [Infection_name3] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Infection_name3Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Infection_name3Column]) = value
            End Set
        End Property

        '''<summary>
        '''アレルギー内容
        '''</summary>
        Public Property [Allergy_name1] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Allergy_name1Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Allergy_name1Column]) = value
            End Set
        End Property

        '''<summary>
        '''アレルギー内容2
        '''</summary>
        Public Property [Allergy_name2] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Allergy_name2Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Allergy_name2Column]) = value
            End Set
        End Property

        '''<summary>
        '''アレルギー内容3
        '''</summary>
        Public Property [Allergy_name3] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Allergy_name3Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Allergy_name3Column]) = value
            End Set
        End Property

        '''<summary>
        '''備考内容（最大４０文字）
        '''</summary>
        Public Property [Infection_remarks] As String
            Get
                ' The 40-character limit in the summary is not enforced here; only the column
                ' definition can reject a longer value.
                Return CType(Me([m_Account_search_viewTable].[Infection_remarksColumn]),String)
            End Get
            Set
                ' The value is stored as given, with no truncation.
                Me([m_Account_search_viewTable].[Infection_remarksColumn]) = value
            End Set
        End Property

        '''<summary>
        '''病歴内容（最大１００文字）
        '''</summary>
        Public Property [Medical_history] As String
            Get
                ' The summary's 100-character limit is not checked here.
                Return CType(Me([m_Account_search_viewTable].[Medical_historyColumn]),String)
            End Get
            Set
                ' Stored without truncation or length check.
                Me([m_Account_search_viewTable].[Medical_historyColumn]) = value
            End Set
        End Property

        '''<summary>
        '''他院通院時期①
        '''</summary>
        Public Property [Other_clinic_time_1] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Other_clinic_time_1Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Other_clinic_time_1Column]) = value
            End Set
        End Property

        '''<summary>
        '''他院通院内容①
        '''</summary>
        Public Property [Other_clinic_content_1] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Other_clinic_content_1Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Other_clinic_content_1Column]) = value
            End Set
        End Property

        '''<summary>
        '''他院通院時期②
        '''</summary>
        Public Property [Other_clinic_time_2] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Other_clinic_time_2Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Other_clinic_time_2Column]) = value
            End Set
        End Property

        '''<summary>
        '''他院通院内容②
        '''</summary>
        Public Property [Other_clinic_content_2] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Other_clinic_content_2Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Other_clinic_content_2Column]) = value
            End Set
        End Property

        '''<summary>
        '''担当者職種１
        '''</summary>
        Public Property [Staff_job_name1] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Staff_job_name1Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Staff_job_name1Column]) = value
            End Set
        End Property

        '''<summary>
        '''担当者(名前)１
        '''</summary>
        Public Property [Staff_name1] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Staff_name1Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Staff_name1Column]) = value
            End Set
        End Property

        '''<summary>
        '''担当者職種２
        '''</summary>
        Public Property [Staff_job_name2] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Staff_job_name2Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Staff_job_name2Column]) = value
            End Set
        End Property

        '''<summary>
        '''担当者(名前)２
        '''</summary>
        Public Property [Staff_name2] As String
            Get
                Return CType(Me([m_Account_search_viewTable].[Staff_name2Column]),String)
            End Get
            Set
                Me([m_Account_search_viewTable].[Staff_name2Column]) = value
            End Set
        End Property

        '''<summary>
        '''初回登録日（新規作成日時）
        '''</summary>
        Public Property [Reception_date] As Date
            Get
                ' Reception_date is its own column; it is not filled from Create_date or
                ' First_visit_date.
                Return CType(Me([m_Account_search_viewTable].[Reception_dateColumn]),Date)
            End Get
            Set
                Me([m_Account_search_viewTable].[Reception_dateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''pone_ID
        '''</summary>
        Public Property [Patient_pconnect_id] As Integer
            Get
                ' Integer read; throws when the column is DBNull, so check
                ' IsPatient_pconnect_idColumnNull first.
                Return CType(Me([m_Account_search_viewTable].[Patient_pconnect_idColumn]),Integer)
            End Get
            Set
                Me([m_Account_search_viewTable].[Patient_pconnect_idColumn]) = value
            End Set
        End Property

        '''<summary>
        '''pone_行成日時
        '''</summary>
        Public Property [Patient_pconnect_create_date] As Date
            Get
                ' Date read; DBNull throws on conversion.
                Return CType(Me([m_Account_search_viewTable].[Patient_pconnect_create_dateColumn]),Date)
            End Get
            Set
                Me([m_Account_search_viewTable].[Patient_pconnect_create_dateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''外国人フラグ
        '''</summary>
        Public Property [Foreigner_flag] As Boolean
            Get
                ' Throws on DBNull rather than returning False.
                Return CType(Me([m_Account_search_viewTable].[Foreigner_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Foreigner_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''モニターフラグ
        '''</summary>
        Public Property [Monitor_flag] As Boolean
            Get
                ' Throws on DBNull rather than returning False.
                Return CType(Me([m_Account_search_viewTable].[Monitor_flagColumn]),Boolean)
            End Get
            Set
                Me([m_Account_search_viewTable].[Monitor_flagColumn]) = value
            End Set
        End Property

        '''<summary>
        '''基点ID
        '''</summary>
        Public Property [Base_id] As Integer
            Get
                ' Integer read; DBNull throws on conversion.
                Return CType(Me([m_Account_search_viewTable].[Base_idColumn]),Integer)
            End Get
            Set
                Me([m_Account_search_viewTable].[Base_idColumn]) = value
            End Set
        End Property

        '''<summary>
        '''作成日時
        '''</summary>
        Public Property [Create_date] As Date
            Get
                ' The row never stamps this itself. It holds whatever was loaded or last written.
                Return CType(Me([m_Account_search_viewTable].[Create_dateColumn]),Date)
            End Get
            Set
                ' Writing Create_date does not touch Update_date.
                Me([m_Account_search_viewTable].[Create_dateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''作成者
        '''</summary>
        Public Property [Create_user_id] As Integer
            Get
                ' Read as stored; not filled from any session or user context here.
                Return CType(Me([m_Account_search_viewTable].[Create_user_idColumn]),Integer)
            End Get
            Set
                Me([m_Account_search_viewTable].[Create_user_idColumn]) = value
            End Set
        End Property

        '''<summary>
        '''更新日時
        '''</summary>
        Public Property [Update_date] As Date
            Get
                ' Not refreshed automatically when other columns change; a caller that edits the
                ' row sets this itself.
                Return CType(Me([m_Account_search_viewTable].[Update_dateColumn]),Date)
            End Get
            Set
                ' Only this column changes; Update_user_id is left as it was.
                Me([m_Account_search_viewTable].[Update_dateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''更新者
        '''</summary>
        Public Property [Update_user_id] As Integer
            Get
                ' Read as stored; the row does not record who made the change.
                Return CType(Me([m_Account_search_viewTable].[Update_user_idColumn]),Integer)
            End Get
            Set
                Me([m_Account_search_viewTable].[Update_user_idColumn]) = value
            End Set
        End Property

        '''<summary>
        '''データ状態
        '''</summary>
        Public Property [Data_state] As FENDAZA.Common.Enums.DataState
            Get
                ' Null throws at the Integer conversion. A stored state with no DataState member
                ' is returned unchanged instead of raising an error, so comparisons against named
                ' states are simply false for it.
                Return CType(CType(Me([m_Account_search_viewTable].[Data_stateColumn]),Integer),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                ' Stores the given DataState unchecked. This setter does not touch Update_date or
                ' Update_user_id; callers write those themselves.
                Me([m_Account_search_viewTable].[Data_stateColumn]) = value
            End Set
        End Property

        '''<summary>
        '''Returns true if this row's [アカウントID] column is DBNull.
        '''</summary>
        Public Function IsAccount_idColumnNull() As Boolean
            ' Call before reading Account_id; True means the getter would throw. On a deleted row
            ' this check throws too.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Account_idColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [患者ID] column is DBNull.
        '''</summary>
        Public Function IsPatient_idColumnNull() As Boolean
            ' True means Patient_id would throw on read.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Patient_idColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [診察券番号] column is DBNull.
        '''</summary>
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Medical_noColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [患者氏名] column is DBNull.
        '''</summary>
        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Patient_nameColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [来院日] column is DBNull.
        '''</summary>
        Public Function IsPay_dateColumnNull() As Boolean
            ' True means Pay_date would throw on read.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Pay_dateColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [時間] column is DBNull.
        '''</summary>
        Public Function IsPay_timeColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Pay_timeColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [広告ID] column is DBNull.
        '''</summary>
        Public Function IsAdvertise_idColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Advertise_idColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [広告名] column is DBNull.
        '''</summary>
        Public Function IsAdvertise_nameColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Advertise_nameColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [科ID] column is DBNull.
        '''</summary>
        Public Function IsAccounting_unit_idColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Accounting_unit_idColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [科名] column is DBNull.
        '''</summary>
        Public Function IsAccounting_unit_nameColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Accounting_unit_nameColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [割引ID] column is DBNull.
        '''</summary>
        Public Function IsDiscount_idColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Discount_idColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [割引名称] column is DBNull.
        '''</summary>
        Public Function IsDiscount_nameColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Discount_nameColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [合計金額(税抜)] column is DBNull.
        '''</summary>
        Public Function IsAmount_total_atColumnNull() As Boolean
            ' A True result means no tax-excluded total is stored; it is not the same as an amount
            ' of zero.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_total_atColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [合計金額(消費税)] column is DBNull.
        '''</summary>
        Public Function IsAmount_total_taxColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_total_taxColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [合計金額(税込)] column is DBNull.
        '''</summary>
        Public Function IsAmount_totalColumnNull() As Boolean
            ' Separates a missing total from a total of zero, which the Decimal getter cannot do.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_totalColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [合計金額(入金額換算)(税抜)] column is DBNull.
        '''</summary>
        Public Function IsAmount_total_at_trueColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_total_at_trueColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [合計金額(入金額換算)(消費税)] column is DBNull.
        '''</summary>
        Public Function IsAmount_total_tax_trueColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_total_tax_trueColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [合計金額(入金額換算)(税込)] column is DBNull.
        '''</summary>
        Public Function IsAmount_total_trueColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_total_trueColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [コース残] column is DBNull.
        '''</summary>
        Public Function IsCourse_balance_totalColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Course_balance_totalColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [預り金額] column is DBNull.
        '''</summary>
        Public Function IsAmount_depositColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_depositColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [未収金額] column is DBNull.
        '''</summary>
        Public Function IsAmount_receipt_uncollectColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_receipt_uncollectColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [今回収納時の消費税額] column is DBNull.
        '''</summary>
        Public Function IsAmount_add_taxColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_add_taxColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [今回受領金額] column is DBNull.
        '''</summary>
        Public Function IsAmount_receipt_allColumnNull() As Boolean
            ' True means no received amount is stored, not that the amount is zero.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_receipt_allColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [現金] column is DBNull.
        '''</summary>
        Public Function IsAmount_cashColumnNull() As Boolean
            ' Separates missing cash from zero cash.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_cashColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [ポイント充当] column is DBNull.
        '''</summary>
        Public Function IsAmount_point_appropriationColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_point_appropriationColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [小切手等] column is DBNull.
        '''</summary>
        Public Function IsAmount_bankColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_bankColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [預り金充当_現金] column is DBNull.
        '''</summary>
        Public Function IsAmount_deposit_appropriation_cashColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_deposit_appropriation_cashColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [預り金充当_小切手等] column is DBNull.
        '''</summary>
        Public Function IsAmount_deposit_appropriation_bankColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_deposit_appropriation_bankColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [預り金充当_カード] column is DBNull.
        '''</summary>
        Public Function IsAmount_deposit_appropriation_cardColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_deposit_appropriation_cardColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [カード合計] column is DBNull.
        '''</summary>
        Public Function IsAmount_card_totalColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_card_totalColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [未収発生日] column is DBNull.
        '''</summary>
        Public Function IsUncollect_payment_dateColumnNull() As Boolean
            ' True means no uncollected date is recorded; Uncollect_payment_date would throw.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Uncollect_payment_dateColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [未収金] column is DBNull.
        '''</summary>
        Public Function IsAmount_uncollectColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_uncollectColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [累計] column is DBNull.
        '''</summary>
        Public Function IsAmount_pay_allColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Amount_pay_allColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [ポイント付与済フラグ] column is DBNull.
        '''</summary>
        Public Function IsPoint_add_flagColumnNull() As Boolean
            ' The only way to tell an unset flag from False; the Boolean getter throws on null.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Point_add_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [紹介ポイント対象フラグ] column is DBNull.
        '''</summary>
        Public Function IsIntroduce_point_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Introduce_point_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [誕生月ポイント対象フラグ] column is DBNull.
        '''</summary>
        Public Function IsBirthmonth_point_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Birthmonth_point_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [保険区分(初期:なし)] column is DBNull.
        '''</summary>
        Public Function IsInsurance_kbnColumnNull() As Boolean
            ' True means no insurance code is stored; Insurance_kbn would throw.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Insurance_kbnColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [仮登録フラグ] column is DBNull.
        '''</summary>
        Public Function IsTempreg_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Tempreg_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [領収書印刷済みフラグ] column is DBNull.
        '''</summary>
        Public Function IsPrint_receipt_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Print_receipt_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [備考内容（最大４０文字）] column is DBNull.
        '''</summary>
        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[RemarksColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [名前カナ] column is DBNull.
        '''</summary>
        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Patient_name_kanaColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [結婚フラグ(初期未選択：夫・婦)] column is DBNull.
        '''</summary>
        Public Function IsMarriage_flagColumnNull() As Boolean
            ' Reports the initially unselected state the summary describes, which Marriage_flag
            ' cannot return.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Marriage_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [旧姓] column is DBNull.
        '''</summary>
        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Birth_nameColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [領収書宛名用] column is DBNull.
        '''</summary>
        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Receipt_nameColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [性別区分(初期未選択：男性・女性)] column is DBNull.
        '''</summary>
        Public Function IsSex_kbnColumnNull() As Boolean
            ' Reports the initially unselected state the summary describes; Sex_kbn would throw.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Sex_kbnColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [生年月日] column is DBNull.
        '''</summary>
        Public Function IsBirth_dateColumnNull() As Boolean
            ' Check this before Birth_date; Age does not depend on it here.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Birth_dateColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [年齢] column is DBNull.
        '''</summary>
        Public Function IsAgeColumnNull() As Boolean
            ' True means Age is unset, even if Birth_date has a value.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[AgeColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [自宅電話番号] column is DBNull.
        '''</summary>
        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Home_phoneColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [自宅連絡可フラグ] column is DBNull.
        '''</summary>
        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Contactable_home_phone_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [携帯電話番号] column is DBNull.
        '''</summary>
        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Mobile_phoneColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [携帯連絡可フラグ] column is DBNull.
        '''</summary>
        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Contactable_mobile_phone_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [FAX番号] column is DBNull.
        '''</summary>
        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[FaxColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [FAX連絡可フラグ] column is DBNull.
        '''</summary>
        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Contactable_fax_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [電話先演者区分(初期なし)] column is DBNull.
        '''</summary>
        Public Function IsCall_by_kbnColumnNull() As Boolean
            ' True means no CallBy code is stored.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Call_by_kbnColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [電話先演者備考内容（最大40文字）] column is DBNull.
        '''</summary>
        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Call_by_memoColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [携帯メールアドレス] column is DBNull.
        '''</summary>
        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Mail_personalColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [メール配信可フラグ] column is DBNull.
        '''</summary>
        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Mail_personal_allowed_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [PCメールアドレス] column is DBNull.
        '''</summary>
        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Mail_mobileColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [メール配信可フラグ] column is DBNull.
        '''</summary>
        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Mail_mobile_allowed_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [自宅郵便番号] column is DBNull.
        '''</summary>
        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Zip_code_homeColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [自宅住所1] column is DBNull.
        '''</summary>
        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Address_home1Column])
        End Function

        '''<summary>
        '''Returns true if this row's [自宅住所2] column is DBNull.
        '''</summary>
        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Address_home2Column])
        End Function

        '''<summary>
        '''Returns true if this row's [自宅DM可否フラグ] column is DBNull.
        '''</summary>
        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Dm_home_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [その他名称（8文字）] column is DBNull.
        '''</summary>
        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Other_nameColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [その他郵便番号] column is DBNull.
        '''</summary>
        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Zip_code_otherColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [その他住所1] column is DBNull.
        '''</summary>
        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Address_other1Column])
        End Function

        '''<summary>
        '''Returns true if this row's [その他住所2] column is DBNull.
        '''</summary>
        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Address_other2Column])
        End Function

        '''<summary>
        '''Returns true if this row's [その他DM可否フラグ] column is DBNull.
        '''</summary>
        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Dm_other_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [初診日] column is DBNull.
        '''</summary>
        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[First_visit_dateColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [注意点] column is DBNull.
        '''</summary>
        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[PrecautionsColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [ご職業] column is DBNull.
        '''</summary>
        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Occupation_nameColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [死亡フラグ] column is DBNull.
        '''</summary>
        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Death_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [死亡日] column is DBNull.
        '''</summary>
        Public Function IsDeath_dateColumnNull() As Boolean
            ' A True result is independent of Death_flag; the row keeps no link between them.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Death_dateColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [ポイント会員フラグ] column is DBNull.
        '''</summary>
        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Point_member_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [紹介者名] column is DBNull.
        '''</summary>
        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Introduce_nameColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [特殊１名称] column is DBNull.
        '''</summary>
        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Special_name1Column])
        End Function

        '''<summary>
        '''Returns true if this row's [特殊２名称] column is DBNull.
        '''</summary>
        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Special_name2Column])
        End Function

        '''<summary>
        '''Returns true if this row's [特殊３名称] column is DBNull.
        '''</summary>
        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Special_name3Column])
        End Function

        '''<summary>
        '''Returns true if this row's [身長] column is DBNull.
        '''</summary>
        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[HeightColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [体重] column is DBNull.
        '''</summary>
        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[WeightColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [ＲＨ型（プルダウン）] column is DBNull.
        '''</summary>
        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            ' True means no Rh code is stored.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Blood_rhway_kbnColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [ＡＢ型（プルダウン）] column is DBNull.
        '''</summary>
        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            ' True means no ABO code is stored.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Blood_abway_kbnColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [喫煙フラグ] column is DBNull.
        '''</summary>
        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Smoking_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [喫煙詳細] column is DBNull.
        '''</summary>
        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Smoking_detailColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [飲酒フラグ] column is DBNull.
        '''</summary>
        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Drinking_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [飲酒詳細] column is DBNull.
        '''</summary>
        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Drinking_detailColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [感染内容] column is DBNull.
        '''</summary>
        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Infection_name1Column])
        End Function

        '''<summary>
        '''Returns true if this row's [感染内容2] column is DBNull.
        '''</summary>
        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Infection_name2Column])
        End Function

        '''<summary>
        '''Returns true if this row's [感染内容3] column is DBNull.
        '''</summary>
        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Infection_name3Column])
        End Function

        '''<summary>
        '''Returns true if this row's [アレルギー内容] column is DBNull.
        '''</summary>
        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Allergy_name1Column])
        End Function

        '''<summary>
        '''Returns true if this row's [アレルギー内容2] column is DBNull.
        '''</summary>
        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Allergy_name2Column])
        End Function

        '''<summary>
        '''Returns true if this row's [アレルギー内容3] column is DBNull.
        '''</summary>
        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Allergy_name3Column])
        End Function

        '''<summary>
        '''Returns true if this row's [備考内容（最大４０文字）] column is DBNull.
        '''</summary>
        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Infection_remarksColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [病歴内容（最大１００文字）] column is DBNull.
        '''</summary>
        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Medical_historyColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [他院通院時期①] column is DBNull.
        '''</summary>
        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Other_clinic_time_1Column])
        End Function

        '''<summary>
        '''Returns true if this row's [他院通院内容①] column is DBNull.
        '''</summary>
        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Other_clinic_content_1Column])
        End Function

        '''<summary>
        '''Returns true if this row's [他院通院時期②] column is DBNull.
        '''</summary>
        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Other_clinic_time_2Column])
        End Function

        '''<summary>
        '''Returns true if this row's [他院通院内容②] column is DBNull.
        '''</summary>
        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Other_clinic_content_2Column])
        End Function

        '''<summary>
        '''Returns true if this row's [担当者職種１] column is DBNull.
        '''</summary>
        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Staff_job_name1Column])
        End Function

        '''<summary>
        '''Returns true if this row's [担当者(名前)１] column is DBNull.
        '''</summary>
        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Staff_name1Column])
        End Function

        '''<summary>
        '''Returns true if this row's [担当者職種２] column is DBNull.
        '''</summary>
        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Staff_job_name2Column])
        End Function

        '''<summary>
        '''Returns true if this row's [担当者(名前)２] column is DBNull.
        '''</summary>
        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Staff_name2Column])
        End Function

        '''<summary>
        '''Returns true if this row's [初回登録日（新規作成日時）] column is DBNull.
        '''</summary>
        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Reception_dateColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [pone_ID] column is DBNull.
        '''</summary>
        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Patient_pconnect_idColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [pone_行成日時] column is DBNull.
        '''</summary>
        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Patient_pconnect_create_dateColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [外国人フラグ] column is DBNull.
        '''</summary>
        Public Function IsForeigner_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Foreigner_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [モニターフラグ] column is DBNull.
        '''</summary>
        Public Function IsMonitor_flagColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Monitor_flagColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [基点ID] column is DBNull.
        '''</summary>
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Base_idColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [作成日時] column is DBNull.
        '''</summary>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Create_dateColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [作成者] column is DBNull.
        '''</summary>
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Create_user_idColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [更新日時] column is DBNull.
        '''</summary>
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Update_dateColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [更新者] column is DBNull.
        '''</summary>
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Update_user_idColumn])
        End Function

        '''<summary>
        '''Returns true if this row's [データ状態] column is DBNull.
        '''</summary>
        Public Function IsData_stateColumnNull() As Boolean
            ' True means no DataState is stored; Data_state would throw.
            Return Me.IsNull(Me.[m_Account_search_viewTable].[Data_stateColumn])
        End Function

        '''<summary>
        '''Sets this row's [アカウントID] column to DBNull.
        '''</summary>
        Public Sub SetAccount_idColumnNull()
            ' Writes DBNull. If the column's AllowDBNull is False this throws
            ' NoNullAllowedException. Afterwards Account_id throws on read until a value is
            ' written again.
            Me([m_Account_search_viewTable].[Account_idColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [患者ID] column to DBNull.
        '''</summary>
        Public Sub SetPatient_idColumnNull()
            ' Reading Patient_id throws after this until a value is stored again.
            Me([m_Account_search_viewTable].[Patient_idColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [診察券番号] column to DBNull.
        '''</summary>
        Public Sub SetMedical_noColumnNull()
            Me([m_Account_search_viewTable].[Medical_noColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [患者氏名] column to DBNull.
        '''</summary>
        Public Sub SetPatient_nameColumnNull()
            Me([m_Account_search_viewTable].[Patient_nameColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [来院日] column to DBNull.
        '''</summary>
        Public Sub SetPay_dateColumnNull()
            ' Clears only the date; Pay_time keeps its text.
            Me([m_Account_search_viewTable].[Pay_dateColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [時間] column to DBNull.
        '''</summary>
        Public Sub SetPay_timeColumnNull()
            Me([m_Account_search_viewTable].[Pay_timeColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [広告ID] column to DBNull.
        '''</summary>
        Public Sub SetAdvertise_idColumnNull()
            Me([m_Account_search_viewTable].[Advertise_idColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [広告名] column to DBNull.
        '''</summary>
        Public Sub SetAdvertise_nameColumnNull()
            Me([m_Account_search_viewTable].[Advertise_nameColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [科ID] column to DBNull.
        '''</summary>
        Public Sub SetAccounting_unit_idColumnNull()
            Me([m_Account_search_viewTable].[Accounting_unit_idColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [科名] column to DBNull.
        '''</summary>
        Public Sub SetAccounting_unit_nameColumnNull()
            Me([m_Account_search_viewTable].[Accounting_unit_nameColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [割引ID] column to DBNull.
        '''</summary>
        Public Sub SetDiscount_idColumnNull()
            Me([m_Account_search_viewTable].[Discount_idColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [割引名称] column to DBNull.
        '''</summary>
        Public Sub SetDiscount_nameColumnNull()
            Me([m_Account_search_viewTable].[Discount_nameColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [合計金額(税抜)] column to DBNull.
        '''</summary>
        Public Sub SetAmount_total_atColumnNull()
            ' Clears only the tax-excluded total. Amount_total and Amount_total_tax keep their
            ' values.
            Me([m_Account_search_viewTable].[Amount_total_atColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [合計金額(消費税)] column to DBNull.
        '''</summary>
        Public Sub SetAmount_total_taxColumnNull()
            Me([m_Account_search_viewTable].[Amount_total_taxColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [合計金額(税込)] column to DBNull.
        '''</summary>
        Public Sub SetAmount_totalColumnNull()
            ' Clears only the tax-included total; its parts are left as they were.
            Me([m_Account_search_viewTable].[Amount_totalColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [合計金額(入金額換算)(税抜)] column to DBNull.
        '''</summary>
        Public Sub SetAmount_total_at_trueColumnNull()
            Me([m_Account_search_viewTable].[Amount_total_at_trueColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [合計金額(入金額換算)(消費税)] column to DBNull.
        '''</summary>
        Public Sub SetAmount_total_tax_trueColumnNull()
            Me([m_Account_search_viewTable].[Amount_total_tax_trueColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [合計金額(入金額換算)(税込)] column to DBNull.
        '''</summary>
        Public Sub SetAmount_total_trueColumnNull()
            Me([m_Account_search_viewTable].[Amount_total_trueColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [コース残] column to DBNull.
        '''</summary>
        Public Sub SetCourse_balance_totalColumnNull()
            Me([m_Account_search_viewTable].[Course_balance_totalColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [預り金額] column to DBNull.
        '''</summary>
        Public Sub SetAmount_depositColumnNull()
            Me([m_Account_search_viewTable].[Amount_depositColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [未収金額] column to DBNull.
        '''</summary>
        Public Sub SetAmount_receipt_uncollectColumnNull()
            Me([m_Account_search_viewTable].[Amount_receipt_uncollectColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [今回収納時の消費税額] column to DBNull.
        '''</summary>
        Public Sub SetAmount_add_taxColumnNull()
            Me([m_Account_search_viewTable].[Amount_add_taxColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [今回受領金額] column to DBNull.
        '''</summary>
        Public Sub SetAmount_receipt_allColumnNull()
            Me([m_Account_search_viewTable].[Amount_receipt_allColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [現金] column to DBNull.
        '''</summary>
        Public Sub SetAmount_cashColumnNull()
            ' Null is not the same as zero cash; code that totals payments must handle both.
            Me([m_Account_search_viewTable].[Amount_cashColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [ポイント充当] column to DBNull.
        '''</summary>
        Public Sub SetAmount_point_appropriationColumnNull()
            Me([m_Account_search_viewTable].[Amount_point_appropriationColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [小切手等] column to DBNull.
        '''</summary>
        Public Sub SetAmount_bankColumnNull()
            Me([m_Account_search_viewTable].[Amount_bankColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [預り金充当_現金] column to DBNull.
        '''</summary>
        Public Sub SetAmount_deposit_appropriation_cashColumnNull()
            Me([m_Account_search_viewTable].[Amount_deposit_appropriation_cashColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [預り金充当_小切手等] column to DBNull.
        '''</summary>
        Public Sub SetAmount_deposit_appropriation_bankColumnNull()
            Me([m_Account_search_viewTable].[Amount_deposit_appropriation_bankColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [預り金充当_カード] column to DBNull.
        '''</summary>
        Public Sub SetAmount_deposit_appropriation_cardColumnNull()
            Me([m_Account_search_viewTable].[Amount_deposit_appropriation_cardColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [カード合計] column to DBNull.
        '''</summary>
        Public Sub SetAmount_card_totalColumnNull()
            Me([m_Account_search_viewTable].[Amount_card_totalColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [未収発生日] column to DBNull.
        '''</summary>
        Public Sub SetUncollect_payment_dateColumnNull()
            ' Clears the date only; Amount_uncollect keeps its value.
            Me([m_Account_search_viewTable].[Uncollect_payment_dateColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [未収金] column to DBNull.
        '''</summary>
        Public Sub SetAmount_uncollectColumnNull()
            ' Clears the amount only; Uncollect_payment_date keeps its value.
            Me([m_Account_search_viewTable].[Amount_uncollectColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [累計] column to DBNull.
        '''</summary>
        Public Sub SetAmount_pay_allColumnNull()
            Me([m_Account_search_viewTable].[Amount_pay_allColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [ポイント付与済フラグ] column to DBNull.
        '''</summary>
        Public Sub SetPoint_add_flagColumnNull()
            Me([m_Account_search_viewTable].[Point_add_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [紹介ポイント対象フラグ] column to DBNull.
        '''</summary>
        Public Sub SetIntroduce_point_flagColumnNull()
            Me([m_Account_search_viewTable].[Introduce_point_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [誕生月ポイント対象フラグ] column to DBNull.
        '''</summary>
        Public Sub SetBirthmonth_point_flagColumnNull()
            Me([m_Account_search_viewTable].[Birthmonth_point_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [保険区分(初期:なし)] column to DBNull.
        '''</summary>
        Public Sub SetInsurance_kbnColumnNull()
            ' Leaves no InsuranceKbn at all, not a "none" member; Insurance_kbn throws until a
            ' value is set.
            Me([m_Account_search_viewTable].[Insurance_kbnColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [仮登録フラグ] column to DBNull.
        '''</summary>
        Public Sub SetTempreg_flagColumnNull()
            Me([m_Account_search_viewTable].[Tempreg_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [領収書印刷済みフラグ] column to DBNull.
        '''</summary>
        Public Sub SetPrint_receipt_flagColumnNull()
            Me([m_Account_search_viewTable].[Print_receipt_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [備考内容（最大４０文字）] column to DBNull.
        '''</summary>
        Public Sub SetRemarksColumnNull()
            Me([m_Account_search_viewTable].[RemarksColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [名前カナ] column to DBNull.
        '''</summary>
        Public Sub SetPatient_name_kanaColumnNull()
            Me([m_Account_search_viewTable].[Patient_name_kanaColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [結婚フラグ(初期未選択：夫・婦)] column to DBNull.
        '''</summary>
        Public Sub SetMarriage_flagColumnNull()
            ' Returns the flag to the initially unselected state the summary describes.
            Me([m_Account_search_viewTable].[Marriage_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [旧姓] column to DBNull.
        '''</summary>
        Public Sub SetBirth_nameColumnNull()
            Me([m_Account_search_viewTable].[Birth_nameColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [領収書宛名用] column to DBNull.
        '''</summary>
        Public Sub SetReceipt_nameColumnNull()
            Me([m_Account_search_viewTable].[Receipt_nameColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [性別区分(初期未選択：男性・女性)] column to DBNull.
        '''</summary>
        Public Sub SetSex_kbnColumnNull()
            ' Returns the field to the initially unselected state; Sex_kbn throws until a value is
            ' set.
            Me([m_Account_search_viewTable].[Sex_kbnColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [生年月日] column to DBNull.
        '''</summary>
        Public Sub SetBirth_dateColumnNull()
            ' Age is not cleared along with it.
            Me([m_Account_search_viewTable].[Birth_dateColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [年齢] column to DBNull.
        '''</summary>
        Public Sub SetAgeColumnNull()
            ' Birth_date is not cleared along with it.
            Me([m_Account_search_viewTable].[AgeColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [自宅電話番号] column to DBNull.
        '''</summary>
        Public Sub SetHome_phoneColumnNull()
            Me([m_Account_search_viewTable].[Home_phoneColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [自宅連絡可フラグ] column to DBNull.
        '''</summary>
        Public Sub SetContactable_home_phone_flagColumnNull()
            Me([m_Account_search_viewTable].[Contactable_home_phone_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [携帯電話番号] column to DBNull.
        '''</summary>
        Public Sub SetMobile_phoneColumnNull()
            Me([m_Account_search_viewTable].[Mobile_phoneColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [携帯連絡可フラグ] column to DBNull.
        '''</summary>
        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me([m_Account_search_viewTable].[Contactable_mobile_phone_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [FAX番号] column to DBNull.
        '''</summary>
        Public Sub SetFaxColumnNull()
            Me([m_Account_search_viewTable].[FaxColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [FAX連絡可フラグ] column to DBNull.
        '''</summary>
        Public Sub SetContactable_fax_flagColumnNull()
            Me([m_Account_search_viewTable].[Contactable_fax_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [電話先演者区分(初期なし)] column to DBNull.
        '''</summary>
        Public Sub SetCall_by_kbnColumnNull()
            Me([m_Account_search_viewTable].[Call_by_kbnColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [電話先演者備考内容（最大40文字）] column to DBNull.
        '''</summary>
        Public Sub SetCall_by_memoColumnNull()
            Me([m_Account_search_viewTable].[Call_by_memoColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [携帯メールアドレス] column to DBNull.
        '''</summary>
        Public Sub SetMail_personalColumnNull()
            Me([m_Account_search_viewTable].[Mail_personalColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [メール配信可フラグ] column to DBNull.
        '''</summary>
        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me([m_Account_search_viewTable].[Mail_personal_allowed_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [PCメールアドレス] column to DBNull.
        '''</summary>
        Public Sub SetMail_mobileColumnNull()
            Me([m_Account_search_viewTable].[Mail_mobileColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [メール配信可フラグ] column to DBNull.
        '''</summary>
        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me([m_Account_search_viewTable].[Mail_mobile_allowed_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [自宅郵便番号] column to DBNull.
        '''</summary>
        Public Sub SetZip_code_homeColumnNull()
            Me([m_Account_search_viewTable].[Zip_code_homeColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [自宅住所1] column to DBNull.
        '''</summary>
        Public Sub SetAddress_home1ColumnNull()
            Me([m_Account_search_viewTable].[Address_home1Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [自宅住所2] column to DBNull.
        '''</summary>
        Public Sub SetAddress_home2ColumnNull()
            Me([m_Account_search_viewTable].[Address_home2Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [自宅DM可否フラグ] column to DBNull.
        '''</summary>
        Public Sub SetDm_home_flagColumnNull()
            Me([m_Account_search_viewTable].[Dm_home_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [その他名称（8文字）] column to DBNull.
        '''</summary>
        Public Sub SetOther_nameColumnNull()
            Me([m_Account_search_viewTable].[Other_nameColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [その他郵便番号] column to DBNull.
        '''</summary>
        Public Sub SetZip_code_otherColumnNull()
            Me([m_Account_search_viewTable].[Zip_code_otherColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [その他住所1] column to DBNull.
        '''</summary>
        Public Sub SetAddress_other1ColumnNull()
            Me([m_Account_search_viewTable].[Address_other1Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [その他住所2] column to DBNull.
        '''</summary>
        Public Sub SetAddress_other2ColumnNull()
            Me([m_Account_search_viewTable].[Address_other2Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [その他DM可否フラグ] column to DBNull.
        '''</summary>
        Public Sub SetDm_other_flagColumnNull()
            Me([m_Account_search_viewTable].[Dm_other_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [初診日] column to DBNull.
        '''</summary>
        Public Sub SetFirst_visit_dateColumnNull()
            Me([m_Account_search_viewTable].[First_visit_dateColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [注意点] column to DBNull.
        '''</summary>
        Public Sub SetPrecautionsColumnNull()
            Me([m_Account_search_viewTable].[PrecautionsColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [ご職業] column to DBNull.
        '''</summary>
        Public Sub SetOccupation_nameColumnNull()
            Me([m_Account_search_viewTable].[Occupation_nameColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [死亡フラグ] column to DBNull.
        '''</summary>
        Public Sub SetDeath_flagColumnNull()
            ' Death_date is not cleared along with the flag.
            Me([m_Account_search_viewTable].[Death_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [死亡日] column to DBNull.
        '''</summary>
        Public Sub SetDeath_dateColumnNull()
            ' Death_flag is not changed when the date is cleared.
            Me([m_Account_search_viewTable].[Death_dateColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [ポイント会員フラグ] column to DBNull.
        '''</summary>
        Public Sub SetPoint_member_flagColumnNull()
            Me([m_Account_search_viewTable].[Point_member_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [紹介者名] column to DBNull.
        '''</summary>
        Public Sub SetIntroduce_nameColumnNull()
            Me([m_Account_search_viewTable].[Introduce_nameColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [特殊１名称] column to DBNull.
        '''</summary>
        Public Sub SetSpecial_name1ColumnNull()
            Me([m_Account_search_viewTable].[Special_name1Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [特殊２名称] column to DBNull.
        '''</summary>
        Public Sub SetSpecial_name2ColumnNull()
            Me([m_Account_search_viewTable].[Special_name2Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [特殊３名称] column to DBNull.
        '''</summary>
        Public Sub SetSpecial_name3ColumnNull()
            Me([m_Account_search_viewTable].[Special_name3Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [身長] column to DBNull.
        '''</summary>
        Public Sub SetHeightColumnNull()
            Me([m_Account_search_viewTable].[HeightColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [体重] column to DBNull.
        '''</summary>
        Public Sub SetWeightColumnNull()
            Me([m_Account_search_viewTable].[WeightColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [ＲＨ型（プルダウン）] column to DBNull.
        '''</summary>
        Public Sub SetBlood_rhway_kbnColumnNull()
            Me([m_Account_search_viewTable].[Blood_rhway_kbnColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [ＡＢ型（プルダウン）] column to DBNull.
        '''</summary>
        Public Sub SetBlood_abway_kbnColumnNull()
            Me([m_Account_search_viewTable].[Blood_abway_kbnColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [喫煙フラグ] column to DBNull.
        '''</summary>
        Public Sub SetSmoking_flagColumnNull()
            Me([m_Account_search_viewTable].[Smoking_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [喫煙詳細] column to DBNull.
        '''</summary>
        Public Sub SetSmoking_detailColumnNull()
            Me([m_Account_search_viewTable].[Smoking_detailColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [飲酒フラグ] column to DBNull.
        '''</summary>
        Public Sub SetDrinking_flagColumnNull()
            Me([m_Account_search_viewTable].[Drinking_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [飲酒詳細] column to DBNull.
        '''</summary>
        Public Sub SetDrinking_detailColumnNull()
            Me([m_Account_search_viewTable].[Drinking_detailColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [感染内容] column to DBNull.
        '''</summary>
        Public Sub SetInfection_name1ColumnNull()
            Me([m_Account_search_viewTable].[Infection_name1Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [感染内容2] column to DBNull.
        '''</summary>
        Public Sub SetInfection_name2ColumnNull()
            Me([m_Account_search_viewTable].[Infection_name2Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [感染内容3] column to DBNull.
        '''</summary>
        Public Sub SetInfection_name3ColumnNull()
            Me([m_Account_search_viewTable].[Infection_name3Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [アレルギー内容] column to DBNull.
        '''</summary>
        Public Sub SetAllergy_name1ColumnNull()
            Me([m_Account_search_viewTable].[Allergy_name1Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [アレルギー内容2] column to DBNull.
        '''</summary>
        Public Sub SetAllergy_name2ColumnNull()
            Me([m_Account_search_viewTable].[Allergy_name2Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [アレルギー内容3] column to DBNull.
        '''</summary>
        Public Sub SetAllergy_name3ColumnNull()
            Me([m_Account_search_viewTable].[Allergy_name3Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [備考内容（最大４０文字）] column to DBNull.
        '''</summary>
        Public Sub SetInfection_remarksColumnNull()
            Me([m_Account_search_viewTable].[Infection_remarksColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [病歴内容（最大１００文字）] column to DBNull.
        '''</summary>
        Public Sub SetMedical_historyColumnNull()
            Me([m_Account_search_viewTable].[Medical_historyColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [他院通院時期①] column to DBNull.
        '''</summary>
        Public Sub SetOther_clinic_time_1ColumnNull()
            Me([m_Account_search_viewTable].[Other_clinic_time_1Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [他院通院内容①] column to DBNull.
        '''</summary>
        Public Sub SetOther_clinic_content_1ColumnNull()
            Me([m_Account_search_viewTable].[Other_clinic_content_1Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [他院通院時期②] column to DBNull.
        '''</summary>
        Public Sub SetOther_clinic_time_2ColumnNull()
            Me([m_Account_search_viewTable].[Other_clinic_time_2Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [他院通院内容②] column to DBNull.
        '''</summary>
        Public Sub SetOther_clinic_content_2ColumnNull()
            Me([m_Account_search_viewTable].[Other_clinic_content_2Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [担当者職種１] column to DBNull.
        '''</summary>
        Public Sub SetStaff_job_name1ColumnNull()
            Me([m_Account_search_viewTable].[Staff_job_name1Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [担当者(名前)１] column to DBNull.
        '''</summary>
        Public Sub SetStaff_name1ColumnNull()
            Me([m_Account_search_viewTable].[Staff_name1Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [担当者職種２] column to DBNull.
        '''</summary>
        Public Sub SetStaff_job_name2ColumnNull()
            Me([m_Account_search_viewTable].[Staff_job_name2Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [担当者(名前)２] column to DBNull.
        '''</summary>
        Public Sub SetStaff_name2ColumnNull()
            Me([m_Account_search_viewTable].[Staff_name2Column]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [初回登録日（新規作成日時）] column to DBNull.
        '''</summary>
        Public Sub SetReception_dateColumnNull()
            Me([m_Account_search_viewTable].[Reception_dateColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [pone_ID] column to DBNull.
        '''</summary>
        Public Sub SetPatient_pconnect_idColumnNull()
            Me([m_Account_search_viewTable].[Patient_pconnect_idColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [pone_行成日時] column to DBNull.
        '''</summary>
        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me([m_Account_search_viewTable].[Patient_pconnect_create_dateColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [外国人フラグ] column to DBNull.
        '''</summary>
        Public Sub SetForeigner_flagColumnNull()
            Me([m_Account_search_viewTable].[Foreigner_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [モニターフラグ] column to DBNull.
        '''</summary>
        Public Sub SetMonitor_flagColumnNull()
            Me([m_Account_search_viewTable].[Monitor_flagColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [基点ID] column to DBNull.
        '''</summary>
        Public Sub SetBase_idColumnNull()
            Me([m_Account_search_viewTable].[Base_idColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [作成日時] column to DBNull.
        '''</summary>
        Public Sub SetCreate_dateColumnNull()
            Me([m_Account_search_viewTable].[Create_dateColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [作成者] column to DBNull.
        '''</summary>
        Public Sub SetCreate_user_idColumnNull()
            Me([m_Account_search_viewTable].[Create_user_idColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [更新日時] column to DBNull.
        '''</summary>
        Public Sub SetUpdate_dateColumnNull()
            ' Clearing the update date does not clear Update_user_id.
            Me([m_Account_search_viewTable].[Update_dateColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [更新者] column to DBNull.
        '''</summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me([m_Account_search_viewTable].[Update_user_idColumn]) = System.Convert.DBNull
        End Sub

        '''<summary>
        '''Sets this row's [データ状態] column to DBNull.
        '''</summary>
        Public Sub SetData_stateColumnNull()
            ' Leaves the row with no DataState; Data_state throws until one is set.
            Me([m_Account_search_viewTable].[Data_stateColumn]) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
