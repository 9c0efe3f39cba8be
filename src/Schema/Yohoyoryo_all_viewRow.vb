' Exposes one row of a Yohoyoryo_all_viewTable through typed accessors, and every one of its
' columns is read and written as String, so any conversion to another type is left to callers. The
' constructor stores the owning table, and each accessor then indexes the row by that table's
' DataColumn objects. Each column also gets an IsXColumnNull function that tests for DBNull and a
' SetXColumnNull method that stores it. The getters cast without checking for null, so code
' reading an optional column calls the matching Is...Null function first.
Option Strict Off
Option Explicit On

Namespace Schema

    ''' <summary>
    ''' Because of DebuggerStepThrough, stepping into one of these accessors in the debugger passes
    ''' over it and lands back in the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Yohoyoryo_all_viewRow
        Inherits DataRow

        ''' <summary>
        ''' Assigned once in the constructor and never changed afterwards. Accessors go through it
        ''' instead of looking columns up by name, so they keep working as long as each Column
        ''' property on the table still returns the right column.
        ''' </summary>
        Private m_Yohoyoryo_all_viewTable As Yohoyoryo_all_viewTable

        ''' <summary>
        ''' Only code in this assembly can call this. The builder comes from the DataTable that is
        ''' creating the row, and the base constructor binds the row to that table before the next
        ''' line reads Me.Table.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' If the builder's table is not a Yohoyoryo_all_viewTable, this cast raises
            ' InvalidCastException and creation of the row is aborted.
            Me.m_Yohoyoryo_all_viewTable = CType(Me.Table, Yohoyoryo_all_viewTable)
        End Sub

        ''' <summary>
        ''' Reading a DBNull cell here, as in every getter of this class, raises
        ''' InvalidCastException instead of returning Nothing or an empty string.
        ''' IsDrug_codeColumnNull therefore decides whether the value may be read.
        ''' </summary>
        Public Property Drug_code() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Drug_codeColumn), String)
            End Get
            Set(ByVal value As String)
                ' Assigning "" stores an empty string, which IsDrug_codeColumnNull reports as not
                ' null. Only SetDrug_codeColumnNull makes the cell DBNull.
                Me(Me.m_Yohoyoryo_all_viewTable.Drug_codeColumn) = value
            End Set
        End Property

        Public Property Drug_name() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Drug_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Drug_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The value comes back exactly as stored, with no trimming or padding. A code stored with
        ''' trailing spaces therefore compares unequal to the same code without them.
        ''' </summary>
        Public Property Yoho_nenrei_taiju_menseki_kubun() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_nenrei_taiju_menseki_kubunColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_nenrei_taiju_menseki_kubunColumn) = value
            End Set
        End Property

        Public Property Yoho_nenrei_kubun_code() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_nenrei_kubun_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_nenrei_kubun_codeColumn) = value
            End Set
        End Property

        Public Property Nenrei_kubun_mei() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_meiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_meiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This column and Nenrei_kubun_nenrei_kansan_saidai are both String, so comparing their
        ''' values with &lt; or &gt; compares text: "9" is greater than "10". Callers that need a
        ''' numeric test must convert both values first.
        ''' </summary>
        Public Property Nenrei_kubun_nenrei_kansan_saisho() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nenrei_kansan_saishoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nenrei_kansan_saishoColumn) = value
            End Set
        End Property

        Public Property Nenrei_kubun_nenrei_kansan_saidai() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nenrei_kansan_saidaiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nenrei_kansan_saidaiColumn) = value
            End Set
        End Property

        Public Property Nenrei_kubun_nissu_kansan_saisho() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nissu_kansan_saishoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nissu_kansan_saishoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The property name matches the table member Nenrei_kubun_nissu_kansa_saidaiColumn letter
        ''' for letter. The two are linked only by this reference, so renaming one without the other
        ''' breaks the build rather than the data.
        ''' </summary>
        Public Property Nenrei_kubun_nissu_kansa_saidai() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nissu_kansa_saidaiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nissu_kansa_saidaiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The value is handed back as text. A caller that converts it with CDbl or Double.Parse
        ''' depends on the current culture's decimal separator, so "1.5" becomes 1.5 only where that
        ''' separator is a period.
        ''' </summary>
        Public Property Yoho_taiju_keisu() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_taiju_keisuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_taiju_keisuColumn) = value
            End Set
        End Property

        Public Property Yoho_taihyomenseki_keisu() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_taihyomenseki_keisuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_taihyomenseki_keisuColumn) = value
            End Set
        End Property

        Public Property Yoho_toyoryo_kubun() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyoryo_kubunColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyoryo_kubunColumn) = value
            End Set
        End Property

        Public Property Yoho_toyokaisu_kubun_jogen() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyokaisu_kubun_jogenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyokaisu_kubun_jogenColumn) = value
            End Set
        End Property

        Public Property Toyokaisu_mei() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Toyokaisu_meiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Toyokaisu_meiColumn) = value
            End Set
        End Property

        Public Property Toyokaisu_keisu() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Toyokaisu_keisuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Toyokaisu_keisuColumn) = value
            End Set
        End Property

        Public Property Yoho_toyakunisu_jogen() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyakunisu_jogenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyakunisu_jogenColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Tani_mei and Tani_mei_sz are separate cells, and writing one leaves the other unchanged.
        ''' Callers that keep the two consistent must set both.
        ''' </summary>
        Public Property Tani_mei() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Tani_meiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Tani_meiColumn) = value
            End Set
        End Property

        Public Property Tani_mei_sz() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Tani_mei_szColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Tani_mei_szColumn) = value
            End Set
        End Property

        Public Property Yoho_toyosaidaiyoryo_sz() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyosaidaiyoryo_szColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyosaidaiyoryo_szColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each setter writes through DataRow's indexer. Inside BeginEdit the value is only
        ''' proposed until EndEdit, and column-change events fire on every assignment.
        ''' </summary>
        Public Property Yoho_mujokentoyoryo_jogen_kubun() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_mujokentoyoryo_jogen_kubunColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_mujokentoyoryo_jogen_kubunColumn) = value
            End Set
        End Property

        Public Property Yoho_mujokentoyoryo_jogen_sz() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_all_viewTable.Yoho_mujokentoyoryo_jogen_szColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_all_viewTable.Yoho_mujokentoyoryo_jogen_szColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Tests only for DBNull. A cell holding an empty string or only spaces returns False here,
        ''' and its getter reads it without error.
        ''' </summary>
        Public Function IsDrug_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Drug_codeColumn)
        End Function

        Public Function IsDrug_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Drug_nameColumn)
        End Function

        Public Function IsYoho_nenrei_taiju_menseki_kubunColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_nenrei_taiju_menseki_kubunColumn)
        End Function

        Public Function IsYoho_nenrei_kubun_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_nenrei_kubun_codeColumn)
        End Function

        Public Function IsNenrei_kubun_meiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_meiColumn)
        End Function

        Public Function IsNenrei_kubun_nenrei_kansan_saishoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nenrei_kansan_saishoColumn)
        End Function

        Public Function IsNenrei_kubun_nenrei_kansan_saidaiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nenrei_kansan_saidaiColumn)
        End Function

        Public Function IsNenrei_kubun_nissu_kansan_saishoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nissu_kansan_saishoColumn)
        End Function

        Public Function IsNenrei_kubun_nissu_kansa_saidaiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nissu_kansa_saidaiColumn)
        End Function

        Public Function IsYoho_taiju_keisuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_taiju_keisuColumn)
        End Function

        Public Function IsYoho_taihyomenseki_keisuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_taihyomenseki_keisuColumn)
        End Function

        Public Function IsYoho_toyoryo_kubunColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_toyoryo_kubunColumn)
        End Function

        ''' <summary>
        ''' Each Is...Null function and its Set...Null partner use the same column object as the
        ''' property of the same name. After SetYoho_toyokaisu_kubun_jogenColumnNull, this function
        ''' returns True until the property is assigned again.
        ''' </summary>
        Public Function IsYoho_toyokaisu_kubun_jogenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_toyokaisu_kubun_jogenColumn)
        End Function

        Public Function IsToyokaisu_meiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Toyokaisu_meiColumn)
        End Function

        Public Function IsToyokaisu_keisuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Toyokaisu_keisuColumn)
        End Function

        Public Function IsYoho_toyakunisu_jogenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_toyakunisu_jogenColumn)
        End Function

        Public Function IsTani_meiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Tani_meiColumn)
        End Function

        Public Function IsTani_mei_szColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Tani_mei_szColumn)
        End Function

        Public Function IsYoho_toyosaidaiyoryo_szColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_toyosaidaiyoryo_szColumn)
        End Function

        Public Function IsYoho_mujokentoyoryo_jogen_kubunColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_mujokentoyoryo_jogen_kubunColumn)
        End Function

        Public Function IsYoho_mujokentoyoryo_jogen_szColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_all_viewTable.Yoho_mujokentoyoryo_jogen_szColumn)
        End Function

        ''' <summary>
        ''' Clearing stores System.Convert.DBNull, the value the Is...Null functions look for. If
        ''' the table's column has AllowDBNull set to False, the assignment can be rejected with
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetDrug_codeColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Drug_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrug_nameColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Drug_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYoho_nenrei_taiju_menseki_kubunColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_nenrei_taiju_menseki_kubunColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYoho_nenrei_kubun_codeColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_nenrei_kubun_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNenrei_kubun_meiColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_meiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNenrei_kubun_nenrei_kansan_saishoColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nenrei_kansan_saishoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNenrei_kubun_nenrei_kansan_saidaiColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nenrei_kansan_saidaiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNenrei_kubun_nissu_kansan_saishoColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nissu_kansan_saishoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNenrei_kubun_nissu_kansa_saidaiColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Nenrei_kubun_nissu_kansa_saidaiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYoho_taiju_keisuColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_taiju_keisuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYoho_taihyomenseki_keisuColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_taihyomenseki_keisuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYoho_toyoryo_kubunColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyoryo_kubunColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Once this cell is cleared, the Yoho_toyokaisu_kubun_jogen getter throws on its next
        ''' read. Code that clears it should make every reader check
        ''' IsYoho_toyokaisu_kubun_jogenColumnNull first.
        ''' </summary>
        Public Sub SetYoho_toyokaisu_kubun_jogenColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyokaisu_kubun_jogenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyokaisu_meiColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Toyokaisu_meiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyokaisu_keisuColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Toyokaisu_keisuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYoho_toyakunisu_jogenColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyakunisu_jogenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTani_meiColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Tani_meiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTani_mei_szColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Tani_mei_szColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYoho_toyosaidaiyoryo_szColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_toyosaidaiyoryo_szColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYoho_mujokentoyoryo_jogen_kubunColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_mujokentoyoryo_jogen_kubunColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Like every setter and clear method here, this changes only the row's current value, and
        ''' a row that was Unchanged becomes Modified. Writing the change anywhere else is left to
        ''' code outside this class.
        ''' </summary>
        Public Sub SetYoho_mujokentoyoryo_jogen_szColumnNull()
            Me(Me.m_Yohoyoryo_all_viewTable.Yoho_mujokentoyoryo_jogen_szColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
