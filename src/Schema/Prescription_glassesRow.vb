Namespace Schema

    '************************************
    ' RowクラスとTableクラスとDatasetクラス間のオブジェクト階層
    '************************************

    ' 値を取得/設定するのみの派生クラス
    <DebuggerStepThrough()>
    Public Class Prescription_glassesRow
        Inherits DataRow

        ''' <summary>
        ''' This field is assigned only in the constructor and read by every accessor below. Each
        ''' property, Is function and Set method reaches its column through it, never by column name
        ''' or index.
        ''' </summary>
        Private m_Prescription_glassesTable As Prescription_glassesTable
        ''' <summary>
        ''' Friend limits construction to this assembly. Outside it, a row can only be obtained
        ''' through the table, which supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor binds the row to the table that issued the builder, and
            ' Me.Table is only set once it returns, so the cast below depends on this call running
            ' first. DebuggerStepThrough on the class makes Step Into pass over this constructor
            ' and every accessor and return to the caller.
            MyBase.New(rb)
            ' The table is cast once per row and cached, and every accessor goes through the
            ' cached table. A row built by any table other than Prescription_glassesTable fails
            ' here with InvalidCastException, not later in a getter.
            Me.m_Prescription_glassesTable = CType(Me.Table, Prescription_glassesTable)
        End Sub

#Region "DB Columns"

        ' フィールドDBのCLASS変数Property
        Public Property Prescription_glasses_id As Integer
            Get
                ' Every getter applies CType to the raw cell. A DBNull cell cannot be converted to
                ' Integer, DateTime, Boolean, String or the enum, so every getter in this region
                ' throws InvalidCastException when its column is null. Call the matching
                ' IsXxxColumnNull function first for any column that may be empty.
                Return CType(Me(m_Prescription_glassesTable.Prescription_glasses_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Setters go through the DataRow indexer. The column's own rules, such as type
                ' conversion, AllowDBNull, ReadOnly and MaxLength, therefore apply to every
                ' assignment in this region. The ColumnChanging and ColumnChanged events also fire
                ' on each assignment.
                Me(m_Prescription_glassesTable.Prescription_glasses_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Patient_id is stored as given. Nothing here checks that it matches an existing record,
        ''' or that it agrees across rows for the same examination.
        ''' </summary>
        Public Property Patient_id As Integer
            Get
                ' CType on the boxed cell uses Visual Basic conversion, not a plain unbox, so a
                ' cell of another numeric type is converted. A stored Double of 2.5 comes back as
                ' 2 by banker's rounding, and a stored Long above 2147483647 throws
                ' OverflowException.
                Return CType(Me(m_Prescription_glassesTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Prescription_glassesTable.Patient_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Examination_date keeps whatever time part was assigned, because nothing here cuts it to
        ''' midnight. Two rows for the same day holding 10:30 and 00:00 compare unequal, ten and a
        ''' half hours apart, unless the caller compares their Date parts.
        ''' </summary>
        Public Property Examination_date As System.DateTime
            Get
                ' If the cell holds text instead of a DateTime, CType parses it with the current
                ' culture's date rules. The same string can then read as a different day on a
                ' machine with another regional setting.
                Return CType(Me(m_Prescription_glassesTable.Examination_dateColumn), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                Me(m_Prescription_glassesTable.Examination_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Prescription_glasses_seq is stored as given. This class applies no uniqueness or
        ''' numbering per patient or per examination date.
        ''' </summary>
        Public Property Prescription_glasses_seq As Integer
            Get
                Return CType(Me(m_Prescription_glassesTable.Prescription_glasses_seqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Prescription_glassesTable.Prescription_glasses_seqColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Limit_date and Examination_date are independent here. No ordering between the two dates
        ''' is enforced, and either one may be null on its own.
        ''' </summary>
        Public Property Limit_date As System.DateTime
            Get
                ' A row can carry an Examination_date and a null Limit_date. Reading Limit_date
                ' then throws, so test IsLimit_dateColumnNull first, for example before comparing
                ' it with today's date.
                Return CType(Me(m_Prescription_glassesTable.Limit_dateColumn), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                Me(m_Prescription_glassesTable.Limit_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Docter_id is an Integer like the other ids here, and this class does not check it
        ''' against any other table.
        ''' </summary>
        Public Property Docter_id As Integer
            Get
                Return CType(Me(m_Prescription_glassesTable.Docter_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Assigning 0 stores the number 0, which IsDocter_idColumnNull reports as not
                ' null. Leaving the id empty takes SetDocter_idColumnNull.
                Me(m_Prescription_glassesTable.Docter_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Lens values are kept as text and are not parsed or range-checked here. Any string the
        ''' column accepts is stored as given, so the numeric meaning and format of power, cylinder,
        ''' axis, addition, prism and distance are left to the caller. The same holds for every
        ''' String property in both prescription sets.
        ''' </summary>
        Public Property Pwr_r_1 As String
            Get
                ' Each eye's values are spread over separate columns, Pwr_r_1, C_r_1, Ax_r_1 and
                ' Add_r_1 for the right, so reading one eye means reading four properties. No
                ' grouped accessor exists.
                Return CType(Me(m_Prescription_glassesTable.Pwr_r_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Pwr_r_1Column) = value
            End Set
        End Property
        ''' <summary>
        ''' C_r_1 can be filled while Pwr_r_1 is null, or the other way round. This class does not
        ''' require the right-eye columns to be filled together.
        ''' </summary>
        Public Property C_r_1 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.C_r_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.C_r_1Column) = value
            End Set
        End Property
        Public Property Ax_r_1 As String
            Get
                ' Ax_r_1 is text, so "90" and "090" are stored as different values and compare
                ' unequal as strings, even if the caller reads them as the same number.
                Return CType(Me(m_Prescription_glassesTable.Ax_r_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Ax_r_1Column) = value
            End Set
        End Property
        Public Property Add_r_1 As String
            Get
                ' Add_r_1 and Add_l_1 are independent columns. Setting one does not copy the value
                ' to the other eye.
                Return CType(Me(m_Prescription_glassesTable.Add_r_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Add_r_1Column) = value
            End Set
        End Property
        Public Property Pwr_l_1 As String
            Get
                ' The _l_ columns mirror the _r_ ones, but nothing links a right column to its
                ' left twin. Code that handles both eyes must name every _l_ column explicitly.
                Return CType(Me(m_Prescription_glassesTable.Pwr_l_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Pwr_l_1Column) = value
            End Set
        End Property
        Public Property C_l_1 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.C_l_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.C_l_1Column) = value
            End Set
        End Property
        Public Property Ax_l_1 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Ax_l_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Ax_l_1Column) = value
            End Set
        End Property
        Public Property Add_l_1 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Add_l_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Add_l_1Column) = value
            End Set
        End Property
        Public Property Pd_1 As String
            Get
                ' Each prescription set has one Pd column, with no _r_ or _l_ split, so any
                ' per-eye figure has to fit in this single string.
                Return CType(Me(m_Prescription_glassesTable.Pd_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Pd_1Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Far_1 and Near_1 are separate flags, and this class does not keep them exclusive: both,
        ''' either or neither may be true. Because a Boolean property has no null value, an unset
        ''' flag is tested with IsFar_1ColumnNull and cleared with SetFar_1ColumnNull, not by
        ''' assigning False.
        ''' </summary>
        Public Property Far_1 As Boolean
            Get
                Return CType(Me(m_Prescription_glassesTable.Far_1Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Prescription_glassesTable.Far_1Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Near_1 has three states: True, False or null. Take a row loaded with Far_1 True and
        ''' Near_1 null: Far_1 returns True, while Near_1 throws until IsNear_1ColumnNull is
        ''' checked.
        ''' </summary>
        Public Property Near_1 As Boolean
            Get
                Return CType(Me(m_Prescription_glassesTable.Near_1Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Prescription_glassesTable.Near_1Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Tilting_1 is text and is not tied to Far_1 or Near_1. Any of them may be filled without
        ''' the others.
        ''' </summary>
        Public Property Tilting_1 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Tilting_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Tilting_1Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Prism_r_1 and Prism_l_1 sit apart from the Pwr, C, Ax and Add columns. Clearing those
        ''' lens values with their Set methods leaves the prism text in place.
        ''' </summary>
        Public Property Prism_r_1 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Prism_r_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Prism_r_1Column) = value
            End Set
        End Property
        Public Property Prism_l_1 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Prism_l_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Prism_l_1Column) = value
            End Set
        End Property
        Public Property Comment_1 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Comment_1Column), String)
            End Get
            Set(ByVal value As String)
                ' If the column has a MaxLength, the indexer rejects an over-long string with
                ' ArgumentException instead of cutting it to fit. The row keeps its previous
                ' value.
                Me(m_Prescription_glassesTable.Comment_1Column) = value
            End Set
        End Property
        ''' <summary>
        ''' This starts the second prescription. Its columns mirror the _1 set field for field. A
        ''' field added to one set needs its twin in the other set, plus matching Is and Set methods
        ''' in both regions below, or the two prescriptions can no longer be handled alike.
        ''' </summary>
        Public Property Pwr_r_2 As String
            Get
                ' Pwr_r_2 and the other _2 columns can be null while every _1 column is filled. No
                ' rule here makes the second prescription depend on the first.
                Return CType(Me(m_Prescription_glassesTable.Pwr_r_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Pwr_r_2Column) = value
            End Set
        End Property
        Public Property C_r_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.C_r_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.C_r_2Column) = value
            End Set
        End Property
        Public Property Ax_r_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Ax_r_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Ax_r_2Column) = value
            End Set
        End Property
        Public Property Add_r_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Add_r_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Add_r_2Column) = value
            End Set
        End Property
        Public Property Pwr_l_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Pwr_l_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Pwr_l_2Column) = value
            End Set
        End Property
        Public Property C_l_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.C_l_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.C_l_2Column) = value
            End Set
        End Property
        Public Property Ax_l_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Ax_l_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Ax_l_2Column) = value
            End Set
        End Property
        Public Property Add_l_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Add_l_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Add_l_2Column) = value
            End Set
        End Property
        Public Property Pd_2 As String
            Get
                ' Pd_2 has the same single-column shape as Pd_1, with one string for the whole
                ' set.
                Return CType(Me(m_Prescription_glassesTable.Pd_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Pd_2Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Far_2 and Near_2 follow the same three-state rule as Far_1 and Near_1, independently of
        ''' them, so Far_1 being True says nothing about Far_2.
        ''' </summary>
        Public Property Far_2 As Boolean
            Get
                Return CType(Me(m_Prescription_glassesTable.Far_2Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Prescription_glassesTable.Far_2Column) = value
            End Set
        End Property
        Public Property Near_2 As Boolean
            Get
                Return CType(Me(m_Prescription_glassesTable.Near_2Column), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Prescription_glassesTable.Near_2Column) = value
            End Set
        End Property
        Public Property Tilting_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Tilting_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Tilting_2Column) = value
            End Set
        End Property
        Public Property Prism_r_2 As String
            Get
                ' Prism_r_2 is independent of Prism_r_1. Carrying a first-set prism into the
                ' second set takes an explicit assignment.
                Return CType(Me(m_Prescription_glassesTable.Prism_r_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Prism_r_2Column) = value
            End Set
        End Property
        Public Property Prism_l_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Prism_l_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Prism_l_2Column) = value
            End Set
        End Property
        Public Property Comment_2 As String
            Get
                Return CType(Me(m_Prescription_glassesTable.Comment_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Prescription_glassesTable.Comment_2Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Base_id is an Integer stored as given. This class does not check it against
        ''' Prescription_glasses_id or any other column.
        ''' </summary>
        Public Property Base_id As Integer
            Get
                Return CType(Me(m_Prescription_glassesTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Prescription_glassesTable.Base_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' The audit fields are plain columns. Nothing in this class fills the Create_ or Update_
        ''' values, so they hold whatever was last loaded or assigned.
        ''' </summary>
        Public Property Create_date As System.DateTime
            Get
                ' A new row whose Create_date was never assigned holds the column's default, which
                ' may be null. Reading it then throws, so check IsCreate_dateColumnNull first.
                Return CType(Me(m_Prescription_glassesTable.Create_dateColumn), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                Me(m_Prescription_glassesTable.Create_dateColumn) = value
            End Set
        End Property
        Public Property Create_user_id As Integer
            Get
                Return CType(Me(m_Prescription_glassesTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Create_user_id and Update_user_id are separate columns, and this setter does not
                ' copy its value into Update_user_id.
                Me(m_Prescription_glassesTable.Create_user_idColumn) = value
            End Set
        End Property
        Public Property Update_date As System.DateTime
            Get
                Return CType(Me(m_Prescription_glassesTable.Update_dateColumn), System.DateTime)
            End Get
            Set(ByVal value As System.DateTime)
                ' Assigning Update_date leaves Create_date untouched. The class does not check
                ' that the update time comes after the creation time.
                Me(m_Prescription_glassesTable.Update_dateColumn) = value
            End Set
        End Property
        Public Property Update_user_id As Integer
            Get
                Return CType(Me(m_Prescription_glassesTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Prescription_glassesTable.Update_user_idColumn) = value
            End Set
        End Property
        Public Property Data_state As FENDAZA.Common.Enums.DataState
            Get
                ' The stored number is converted to DataState without checking that it names a
                ' defined member. An unlisted value comes back as a bare number instead of
                ' failing, so callers that switch on the result should allow for a value that is
                ' not in the enum.
                Return CType(Me(m_Prescription_glassesTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                ' The setter stores any DataState value, including a number cast in from outside
                ' the defined members, because no Enum.IsDefined check runs here.
                Me(m_Prescription_glassesTable.Data_stateColumn) = value
            End Set
        End Property

#End Region

#Region "Is_XxxxxColumnNull"

        ''' <summary>
        ''' These functions are the accessors in this class that read a null column without
        ''' throwing. The usual pattern calls one and reads the property only when it returns False,
        ''' as in If Not row.IsLimit_dateColumnNull() Then d = row.Limit_date.
        ''' </summary>
        Public Function IsPrescription_glasses_idColumnNull() As Boolean
            ' IsNull reads the row's current version. On a deleted row it throws instead of
            ' answering, as the getters do. Every Is function in this region behaves the same way,
            ' so check the row state first when deleted rows can reach this code.
            Return Me.IsNull(Me.m_Prescription_glassesTable.Prescription_glasses_idColumn)
        End Function
        Public Function IsPatient_idColumnNull() As Boolean
            ' IsPatient_idColumnNull tests for DBNull only, so a stored 0 returns False.
            Return Me.IsNull(Me.m_Prescription_glassesTable.Patient_idColumn)
        End Function
        Public Function IsExamination_dateColumnNull() As Boolean
            ' A stored DateTime.MinValue is a value, not a null, so this returns False for it.
            Return Me.IsNull(Me.m_Prescription_glassesTable.Examination_dateColumn)
        End Function
        Public Function IsPrescription_glasses_seqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Prescription_glasses_seqColumn)
        End Function
        Public Function IsLimit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Limit_dateColumn)
        End Function
        Public Function IsDocter_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Docter_idColumn)
        End Function
        Public Function IsPwr_r_1ColumnNull() As Boolean
            ' IsPwr_r_1ColumnNull checks only this one column. A set whose Pwr_r_1 is null may
            ' still have C_r_1 or Ax_r_1 filled, so test each column that will be read.
            Return Me.IsNull(Me.m_Prescription_glassesTable.Pwr_r_1Column)
        End Function
        Public Function IsC_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.C_r_1Column)
        End Function
        Public Function IsAx_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Ax_r_1Column)
        End Function
        Public Function IsAdd_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Add_r_1Column)
        End Function
        Public Function IsPwr_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Pwr_l_1Column)
        End Function
        Public Function IsC_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.C_l_1Column)
        End Function
        Public Function IsAx_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Ax_l_1Column)
        End Function
        Public Function IsAdd_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Add_l_1Column)
        End Function
        Public Function IsPd_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Pd_1Column)
        End Function
        Public Function IsFar_1ColumnNull() As Boolean
            ' To treat a null flag as False, combine the checks as far = Not
            ' row.IsFar_1ColumnNull() AndAlso row.Far_1. AndAlso keeps the getter from running on
            ' a null cell.
            Return Me.IsNull(Me.m_Prescription_glassesTable.Far_1Column)
        End Function
        Public Function IsNear_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Near_1Column)
        End Function
        Public Function IsTilting_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Tilting_1Column)
        End Function
        Public Function IsPrism_r_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Prism_r_1Column)
        End Function
        Public Function IsPrism_l_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Prism_l_1Column)
        End Function
        Public Function IsComment_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Comment_1Column)
        End Function
        Public Function IsPwr_r_2ColumnNull() As Boolean
            ' No function reports whether the whole _2 prescription is empty. A caller that needs
            ' to know must combine the individual _2 tests.
            Return Me.IsNull(Me.m_Prescription_glassesTable.Pwr_r_2Column)
        End Function
        Public Function IsC_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.C_r_2Column)
        End Function
        Public Function IsAx_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Ax_r_2Column)
        End Function
        Public Function IsAdd_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Add_r_2Column)
        End Function
        Public Function IsPwr_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Pwr_l_2Column)
        End Function
        Public Function IsC_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.C_l_2Column)
        End Function
        Public Function IsAx_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Ax_l_2Column)
        End Function
        Public Function IsAdd_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Add_l_2Column)
        End Function
        Public Function IsPd_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Pd_2Column)
        End Function
        Public Function IsFar_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Far_2Column)
        End Function
        Public Function IsNear_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Near_2Column)
        End Function
        Public Function IsTilting_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Tilting_2Column)
        End Function
        Public Function IsPrism_r_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Prism_r_2Column)
        End Function
        Public Function IsPrism_l_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Prism_l_2Column)
        End Function
        Public Function IsComment_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Comment_2Column)
        End Function
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Base_idColumn)
        End Function
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Create_dateColumn)
        End Function
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Create_user_idColumn)
        End Function
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Update_dateColumn)
        End Function
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_glassesTable.Update_user_idColumn)
        End Function
        Public Function IsData_stateColumnNull() As Boolean
            ' Test Data_state with this function before reading it, because the getter's enum
            ' conversion throws on null like the other getters.
            Return Me.IsNull(Me.m_Prescription_glassesTable.Data_stateColumn)
        End Function

#End Region

#Region "Set_XxxxxColumnNull"

        ''' <summary>
        ''' Writing null to a row in the Unchanged state moves it to Modified, the same as any other
        ''' assignment through the indexer.
        ''' </summary>
        Public Sub SetPrescription_glasses_idColumnNull()
            ' Writing DBNull is how a value-type column is emptied. Assigning Nothing to an
            ' Integer, DateTime or Boolean property stores 0, the minimum date or False, not a
            ' null. If the column disallows nulls, this assignment throws NoNullAllowedException.
            ' The same holds for every Set method in this region.
            Me(Me.m_Prescription_glassesTable.Prescription_glasses_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetPatient_idColumnNull()
            ' After SetPatient_idColumnNull, the Patient_id getter throws until a value is
            ' assigned again through the property.
            Me(Me.m_Prescription_glassesTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Prescription_glassesTable.Examination_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetPrescription_glasses_seqColumnNull()
            Me(Me.m_Prescription_glassesTable.Prescription_glasses_seqColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetLimit_dateColumnNull()
            Me(Me.m_Prescription_glassesTable.Limit_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetDocter_idColumnNull()
            Me(Me.m_Prescription_glassesTable.Docter_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetPwr_r_1ColumnNull()
            ' SetPwr_r_1ColumnNull clears only Pwr_r_1, and C_r_1, Ax_r_1 and Add_r_1 keep their
            ' values. Clearing a whole eye takes four calls, and the prism column needs its own.
            Me(Me.m_Prescription_glassesTable.Pwr_r_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetC_r_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.C_r_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAx_r_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Ax_r_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAdd_r_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Add_r_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetPwr_l_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Pwr_l_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetC_l_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.C_l_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAx_l_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Ax_l_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAdd_l_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Add_l_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetPd_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Pd_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetFar_1ColumnNull()
            ' After this call IsFar_1ColumnNull returns True, a state distinct from a stored
            ' False, which would make IsFar_1ColumnNull return False.
            Me(Me.m_Prescription_glassesTable.Far_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetNear_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Near_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetTilting_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Tilting_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetPrism_r_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Prism_r_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetPrism_l_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Prism_l_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetComment_1ColumnNull()
            Me(Me.m_Prescription_glassesTable.Comment_1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetPwr_r_2ColumnNull()
            ' There is no single method that empties the second prescription. Clearing it means
            ' calling each _2 Set method in turn.
            Me(Me.m_Prescription_glassesTable.Pwr_r_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetC_r_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.C_r_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAx_r_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Ax_r_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAdd_r_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Add_r_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetPwr_l_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Pwr_l_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetC_l_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.C_l_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAx_l_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Ax_l_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAdd_l_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Add_l_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetPd_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Pd_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetFar_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Far_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetNear_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Near_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetTilting_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Tilting_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetPrism_r_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Prism_r_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetPrism_l_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Prism_l_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetComment_2ColumnNull()
            Me(Me.m_Prescription_glassesTable.Comment_2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Prescription_glassesTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Prescription_glassesTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Prescription_glassesTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetUpdate_dateColumnNull()
            ' Clearing Update_date does not clear Update_user_id, because the two columns are
            ' written independently.
            Me(Me.m_Prescription_glassesTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Prescription_glassesTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetData_stateColumnNull()
            ' Once Data_state is null, its getter throws until a DataState value is assigned
            ' through the property.
            Me(Me.m_Prescription_glassesTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

#End Region

    End Class

End Namespace
