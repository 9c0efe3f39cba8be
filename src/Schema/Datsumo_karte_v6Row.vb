' Wraps one record of a Datsumo_karte_v6Table as a typed DataRow, exposing each column as a
' strongly typed property and giving each column a matching IsXxxColumnNull test and a
' SetXxxColumnNull writer. The constructor caches the owning table once. Every accessor then reads
' or writes through that table's DataColumn objects via the base DataRow indexer, so the values
' live in the table's storage, not in fields of this object. Getters convert the stored object
' with CType and do no null handling of their own, so callers must test IsXxxColumnNull before
' reading any column that may hold DBNull. SetXxxColumnNull is the only member here that puts
' DBNull into a column, and reading that property afterwards throws until a real value is assigned
' again.
Option Explicit On

Namespace Schema
    ''' <summary>
    ''' The attribute makes the debugger step over every member of this class rather than into it,
    ''' so stepping through caller code moves past these accessors to the next caller line.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Datsumo_karte_v6Row
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Holds the owning table, typed, so each accessor can reach its DataColumn object directly
        ''' instead of looking columns up by name. A DataRow never moves to another table, so this
        ''' value set once in the constructor stays valid for the row's life.
        ''' </summary>
        Private m_Datsumo_karte_v6Table As Datsumo_karte_v6Table

        ''' <summary>
        ''' Friend, so only code in the same assembly can build a row; the DataRowBuilder comes from
        ''' the table's own row-creation path, not from callers outside it.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is only available after MyBase.New has run, so this cast must follow it. If
            ' the builder belongs to any other table type, CType throws InvalidCastException here
            ' and no row is produced.
            Me.m_Datsumo_karte_v6Table = CType(Me.Table, Datsumo_karte_v6Table)
        End Sub

        ''' <summary>
        ''' Like every Integer property here, the getter can only produce a number: it never yields
        ''' a default value for a missing one.
        ''' </summary>
        Public Property Patient_no() As Integer
            Get
                ' If the column holds DBNull, CType throws InvalidCastException instead of
                ' returning 0. Guard with IsPatient_noColumnNull first; a stored 1024 comes back
                ' as 1024.
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Patient_noColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Writing through the DataRow indexer raises the table's ColumnChanging and
                ' ColumnChanged events and checks column constraints, and on a row already in the
                ' table moves RowState from Unchanged to Modified. Inside BeginEdit the value
                ' stays a proposed one until EndEdit.
                Me(Me.m_Datsumo_karte_v6Table.Patient_noColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Bui is a plain Integer column with its own null flag; the property does no range check,
        ''' so any Integer the column accepts is stored as given.
        ''' </summary>
        Public Property Bui() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.BuiColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.BuiColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Seq is read and written independently of Patient_no and Bui; nothing in this class
        ''' derives or increments it, so a caller must assign it itself.
        ''' </summary>
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.SeqColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.SeqColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' String columns behave like the numeric ones on null: CType of DBNull to String throws
        ''' InvalidCastException in Visual Basic rather than returning Nothing or an empty string.
        ''' An empty Plan and a null Plan are therefore distinct states, told apart only by
        ''' IsPlanColumnNull.
        ''' </summary>
        Public Property Plan() As String
            Get
                ' A stored empty string is returned as an empty string; only DBNull causes the
                ' throw described above.
                Return CType(Me(Me.m_Datsumo_karte_v6Table.PlanColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.PlanColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Returned as a full Date value, time part included; no truncation to the calendar day
        ''' happens here, so comparisons by day must strip the time in the caller.
        ''' </summary>
        Public Property Examination_date() As Date
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Examination_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Datsumo_karte_v6Table.Examination_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Despite the name, Count is typed as String: the getter returns whatever text the column
        ''' holds and performs no numeric parsing, so a value such as "3" must be converted by the
        ''' caller before arithmetic.
        ''' </summary>
        Public Property Count() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.CountColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.CountColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Shiyopoint and Zanpoint are two separate Integer columns. Nothing in this class keeps
        ''' any relation between them.
        ''' </summary>
        Public Property Shiyopoint() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.ShiyopointColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Assigning Shiyopoint = 2 changes only this column; Zanpoint keeps whatever value
                ' it held before.
                Me(Me.m_Datsumo_karte_v6Table.ShiyopointColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Read independently of Shiyopoint; if Zanpoint is DBNull this getter throws even when
        ''' Shiyopoint holds a number.
        ''' </summary>
        Public Property Zanpoint() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.ZanpointColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.ZanpointColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Shosyakankaku, Hatsumohutosa, Hatsumomitsudo and the string properties that follow all
        ''' share one pattern: text in, text out, with no trimming, validation or length check in
        ''' this class.
        ''' </summary>
        Public Property Shosyakankaku() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.ShosyakankakuColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.ShosyakankakuColumn) = Value
            End Set
        End Property

        Public Property Hatsumohutosa() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.HatsumohutosaColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.HatsumohutosaColumn) = Value
            End Set
        End Property

        Public Property Hatsumomitsudo() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.HatsumomitsudoColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.HatsumomitsudoColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Hosseki here and Hosseki2 further down are distinct columns with separate null flags;
        ''' writing one never touches the other.
        ''' </summary>
        Public Property Hosseki() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.HossekiColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.HossekiColumn) = Value
            End Set
        End Property

        Public Property Mounouen() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.MounouenColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.MounouenColumn) = Value
            End Set
        End Property

        Public Property Hihuiro() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.HihuiroColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.HihuiroColumn) = Value
            End Set
        End Property

        Public Property Hiyake() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.HiyakeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.HiyakeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Test1, Keanahosseki1 and Hihuhosseki1 form the first of three parallel numbered sets,
        ''' repeated as the 2 and 3 columns below. Each member of each set is its own column, so the
        ''' sets can be partly filled, with some columns DBNull and others set.
        ''' </summary>
        Public Property Test1() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Test1Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Test1Column) = Value
            End Set
        End Property

        Public Property Keanahosseki1() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Keanahosseki1Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Keanahosseki1Column) = Value
            End Set
        End Property

        Public Property Hihuhosseki1() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Hihuhosseki1Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Hihuhosseki1Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Second numbered set; the columns are independent of the first set, and setting Test2
        ''' does not require or imply that Test1 holds a value.
        ''' </summary>
        Public Property Test2() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Test2Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Test2Column) = Value
            End Set
        End Property

        Public Property Keanahosseki2() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Keanahosseki2Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Keanahosseki2Column) = Value
            End Set
        End Property

        Public Property Hihuhosseki2() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Hihuhosseki2Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Hihuhosseki2Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Third numbered set, the last one this class exposes; there are no further numbered
        ''' columns beyond 3.
        ''' </summary>
        Public Property Test3() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Test3Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Test3Column) = Value
            End Set
        End Property

        Public Property Keanahosseki3() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Keanahosseki3Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Keanahosseki3Column) = Value
            End Set
        End Property

        Public Property Hihuhosseki3() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Hihuhosseki3Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Hihuhosseki3Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Honshosya is a single String column with its own null test and null setter, unrelated in
        ''' storage to the numbered sets above.
        ''' </summary>
        Public Property Honshosya() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.HonshosyaColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.HonshosyaColumn) = Value
            End Set
        End Property

        Public Property Hosseki2() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Hosseki2Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Hosseki2Column) = Value
            End Set
        End Property

        Public Property Boushin() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.BoushinColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.BoushinColumn) = Value
            End Set
        End Property

        Public Property Totsu() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.TotsuColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.TotsuColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Biko and Ml_biko further down are separate String columns; setting one leaves the other
        ''' unchanged.
        ''' </summary>
        Public Property Biko() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.BikoColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.BikoColumn) = Value
            End Set
        End Property

        Public Property Shosyajikan() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.ShosyajikanColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.ShosyajikanColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Jikaishosya and Jikaihiduke are separate columns with separate null flags, so a row can
        ''' hold one without the other; check each flag before reading.
        ''' </summary>
        Public Property Jikaishosya() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.JikaishosyaColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.JikaishosyaColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Date typed: if Jikaihiduke is DBNull the getter throws even when Jikaishosya holds text.
        ''' </summary>
        Public Property Jikaihiduke() As Date
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.JikaihidukeColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Datsumo_karte_v6Table.JikaihidukeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Doctor, Nurse1 and Nurse2 hold plain Integer values. The properties return the stored
        ''' number only and do no lookup, so resolving the value to anything else is left to the
        ''' caller.
        ''' </summary>
        Public Property Doctor() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.DoctorColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.DoctorColumn) = Value
            End Set
        End Property

        Public Property Nurse1() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Nurse1Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.Nurse1Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Nurse2 is independent of Nurse1; a row may have Nurse1 set and Nurse2 DBNull, in which
        ''' case only the Nurse2 getter throws.
        ''' </summary>
        Public Property Nurse2() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Nurse2Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.Nurse2Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Kusuri and Kusuriryou are both String; the quantity is not parsed into a number here.
        ''' </summary>
        Public Property Kusuri() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.KusuriColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.KusuriColumn) = Value
            End Set
        End Property

        Public Property Kusuriryou() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.KusuriryouColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.KusuriryouColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Karteari is stored as String rather than Boolean, so whatever text the column holds is
        ''' returned unchanged and no flag interpretation happens in this class.
        ''' </summary>
        Public Property Karteari() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.KarteariColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.KarteariColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ml_ope_code and Ml_part_code are Integer columns with the same throw-on-DBNull read
        ''' behaviour as the other numeric properties.
        ''' </summary>
        Public Property Ml_ope_code() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Ml_ope_codeColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.Ml_ope_codeColumn) = Value
            End Set
        End Property

        Public Property Ml_part_code() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Ml_part_codeColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.Ml_part_codeColumn) = Value
            End Set
        End Property

        Public Property Ml_biko() As String
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Ml_bikoColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Datsumo_karte_v6Table.Ml_bikoColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Base_id is read and written like any other Integer column; this class does not check it
        ''' against any other record.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Create_date, Create_user_id, Update_date and Update_user_id are ordinary columns here:
        ''' nothing in this class stamps them on insert or change, so they only change when a caller
        ''' assigns them.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Datsumo_karte_v6Table.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.Create_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Assigning Update_date does not by itself change RowState beyond what any column write
        ''' does; it is just another column value.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Datsumo_karte_v6Table.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Datsumo_karte_v6Table.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Data_state exposes the column as the DataState enum from the common library. The getter
        ''' converts the stored object to that enum with CType, and DBNull throws just as for the
        ''' Integer columns.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Datsumo_karte_v6Table.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                ' The enum value is handed to the DataRow indexer, which stores it according to
                ' the column's declared DataType.
                Me(Me.m_Datsumo_karte_v6Table.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each IsXxxColumnNull function calls DataRow.IsNull with the cached column object,
        ''' returning True when the column holds DBNull. For example, If Not
        ''' row.IsDoctorColumnNull() Then id = row.Doctor reads the value only when one exists.
        ''' </summary>
        Public Function IsPatient_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Patient_noColumn)
        End Function

        Public Function IsBuiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.BuiColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.SeqColumn)
        End Function

        Public Function IsPlanColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.PlanColumn)
        End Function

        ''' <summary>
        ''' For a Date column this is the only way to tell "no date" apart, since the Date getter
        ''' cannot return a marker value for it.
        ''' </summary>
        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Examination_dateColumn)
        End Function

        ''' <summary>
        ''' An empty string in Count reports False here; only DBNull reports True.
        ''' </summary>
        Public Function IsCountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.CountColumn)
        End Function

        Public Function IsShiyopointColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.ShiyopointColumn)
        End Function

        Public Function IsZanpointColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.ZanpointColumn)
        End Function

        Public Function IsShosyakankakuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.ShosyakankakuColumn)
        End Function

        Public Function IsHatsumohutosaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.HatsumohutosaColumn)
        End Function

        Public Function IsHatsumomitsudoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.HatsumomitsudoColumn)
        End Function

        Public Function IsHossekiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.HossekiColumn)
        End Function

        Public Function IsMounouenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.MounouenColumn)
        End Function

        Public Function IsHihuiroColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.HihuiroColumn)
        End Function

        Public Function IsHiyakeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.HiyakeColumn)
        End Function

        Public Function IsTest1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Test1Column)
        End Function

        Public Function IsKeanahosseki1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Keanahosseki1Column)
        End Function

        Public Function IsHihuhosseki1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Hihuhosseki1Column)
        End Function

        Public Function IsTest2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Test2Column)
        End Function

        Public Function IsKeanahosseki2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Keanahosseki2Column)
        End Function

        Public Function IsHihuhosseki2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Hihuhosseki2Column)
        End Function

        Public Function IsTest3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Test3Column)
        End Function

        Public Function IsKeanahosseki3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Keanahosseki3Column)
        End Function

        Public Function IsHihuhosseki3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Hihuhosseki3Column)
        End Function

        Public Function IsHonshosyaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.HonshosyaColumn)
        End Function

        Public Function IsHosseki2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Hosseki2Column)
        End Function

        Public Function IsBoushinColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.BoushinColumn)
        End Function

        Public Function IsTotsuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.TotsuColumn)
        End Function

        Public Function IsBikoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.BikoColumn)
        End Function

        Public Function IsShosyajikanColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.ShosyajikanColumn)
        End Function

        Public Function IsJikaishosyaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.JikaishosyaColumn)
        End Function

        ''' <summary>
        ''' Checks Jikaihiduke alone; a True result says nothing about Jikaishosya, which has its
        ''' own test above.
        ''' </summary>
        Public Function IsJikaihidukeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.JikaihidukeColumn)
        End Function

        Public Function IsDoctorColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.DoctorColumn)
        End Function

        Public Function IsNurse1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Nurse1Column)
        End Function

        Public Function IsNurse2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Nurse2Column)
        End Function

        Public Function IsKusuriColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.KusuriColumn)
        End Function

        Public Function IsKusuriryouColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.KusuriryouColumn)
        End Function

        Public Function IsKarteariColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.KarteariColumn)
        End Function

        Public Function IsMl_ope_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Ml_ope_codeColumn)
        End Function

        Public Function IsMl_part_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Ml_part_codeColumn)
        End Function

        Public Function IsMl_bikoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Ml_bikoColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Last of the null tests; every property in this class has exactly one matching
        ''' IsXxxColumnNull function.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karte_v6Table.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each SetXxxColumnNull assigns System.Convert.DBNull through the same indexer the setters
        ''' use, so it raises the same column events and RowState change. If the column has
        ''' AllowDBNull set to False, the assignment raises NoNullAllowedException.
        ''' </summary>
        Public Sub SetPatient_noColumnNull()
            ' After this write, IsPatient_noColumnNull returns True and the Patient_no getter
            ' throws until a real value is assigned again.
            Me(Me.m_Datsumo_karte_v6Table.Patient_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBuiColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.BuiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.SeqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPlanColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.PlanColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Examination_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Count stores DBNull, which is not the same as assigning an empty string;
        ''' IsCountColumnNull tells the two apart.
        ''' </summary>
        Public Sub SetCountColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.CountColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShiyopointColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.ShiyopointColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Zanpoint leaves Shiyopoint untouched; each clear affects exactly one column.
        ''' </summary>
        Public Sub SetZanpointColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.ZanpointColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShosyakankakuColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.ShosyakankakuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHatsumohutosaColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.HatsumohutosaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHatsumomitsudoColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.HatsumomitsudoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHossekiColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.HossekiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMounouenColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.MounouenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHihuiroColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.HihuiroColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHiyakeColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.HiyakeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTest1ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Test1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetKeanahosseki1ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Keanahosseki1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetHihuhosseki1ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Hihuhosseki1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetTest2ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Test2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetKeanahosseki2ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Keanahosseki2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetHihuhosseki2ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Hihuhosseki2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetTest3ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Test3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetKeanahosseki3ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Keanahosseki3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetHihuhosseki3ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Hihuhosseki3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetHonshosyaColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.HonshosyaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosseki2ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Hosseki2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetBoushinColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.BoushinColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTotsuColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.TotsuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBikoColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.BikoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShosyajikanColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.ShosyajikanColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetJikaishosyaColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.JikaishosyaColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Example sequence: after SetJikaihidukeColumnNull, IsJikaihidukeColumnNull returns True
        ''' and reading Jikaihiduke throws; assigning a Date restores normal reads.
        ''' </summary>
        Public Sub SetJikaihidukeColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.JikaihidukeColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Doctor does not clear Nurse1 or Nurse2.
        ''' </summary>
        Public Sub SetDoctorColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.DoctorColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNurse1ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Nurse1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetNurse2ColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Nurse2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetKusuriColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.KusuriColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKusuriryouColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.KusuriryouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKarteariColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.KarteariColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMl_ope_codeColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Ml_ope_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMl_part_codeColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Ml_part_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMl_bikoColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Ml_bikoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing an audit column such as Create_date is a plain column write; nothing here
        ''' refills it automatically.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Data_state means its enum getter throws until a value is assigned, so callers
        ''' that read the state must test IsData_stateColumnNull first.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Datsumo_karte_v6Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
