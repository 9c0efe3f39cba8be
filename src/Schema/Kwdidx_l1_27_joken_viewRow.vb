' Typed row for a result set carrying Drug_code, Drug_name, two Kwd_prm_code values,
' Kwd_bunsho_no, Jokenflag and Bunsho; unlike the rows above, it has no Base_id, audit or
' Data_state columns. The constructor caches the typed table, and every property, null test and
' null setter indexes the row through that table's column objects. Getters convert with CType and
' throw on DBNull, so each Is...ColumnNull check belongs before the matching read.
Namespace Schema

#Region "Kwdidx_l1_27_joken_viewRow"
    ''' <summary>
    ''' The debugger steps over these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Kwdidx_l1_27_joken_viewRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Assigned once in the constructor; every member reads columns through it.
        ''' </summary>
        Private m_Kwdidx_l1_27_joken_viewTable As Kwdidx_l1_27_joken_viewTable

        ''' <summary>
        ''' Only assembly code can create rows. The cast throws InvalidCastException unless the
        ''' builder's table is a Kwdidx_l1_27_joken_viewTable.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Kwdidx_l1_27_joken_viewTable = CType(Me.Table, Kwdidx_l1_27_joken_viewTable)
        End Sub


        ''' <summary>
        ''' Reading DBNull throws InvalidCastException. Writing goes through the indexer and raises
        ''' the table's column-change events.
        ''' </summary>
        Public Property Drug_code() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_joken_viewTable.Drug_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_l1_27_joken_viewTable.Drug_codeColumn) = Value
            End Set
        End Property

        Public Property Drug_name() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_joken_viewTable.Drug_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_l1_27_joken_viewTable.Drug_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Kwd_prm_code1 and Kwd_prm_code2 are separate columns with independent null state, so
        ''' each needs its own null test.
        ''' </summary>
        Public Property Kwd_prm_code1() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_prm_code1Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_prm_code1Column) = Value
            End Set
        End Property

        Public Property Kwd_prm_code2() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_prm_code2Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_prm_code2Column) = Value
            End Set
        End Property

        Public Property Kwd_bunsho_no() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_bunsho_noColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_bunsho_noColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' VB runtime conversion narrows other numeric boxes: a stored Long 1 reads as 1, a value
        ''' outside Int32 range throws OverflowException, and DBNull throws InvalidCastException.
        ''' </summary>
        Public Property Jokenflag() As Int32
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_joken_viewTable.JokenflagColumn), Int32)
            End Get
            Set(ByVal Value As Int32)
                Me(Me.m_Kwdidx_l1_27_joken_viewTable.JokenflagColumn) = Value
            End Set
        End Property

        Public Property Bunsho() As String
            Get
                Return CType(Me(Me.m_Kwdidx_l1_27_joken_viewTable.BunshoColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Kwdidx_l1_27_joken_viewTable.BunshoColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' True only when Drug_code holds DBNull; check this before the getter.
        ''' </summary>
        Public Function IsDrug_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_joken_viewTable.Drug_codeColumn)
        End Function

        Public Function IsDrug_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_joken_viewTable.Drug_nameColumn)
        End Function

        Public Function IsKwd_prm_code1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_prm_code1Column)
        End Function

        Public Function IsKwd_prm_code2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_prm_code2Column)
        End Function

        Public Function IsKwd_bunsho_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_bunsho_noColumn)
        End Function

        Public Function IsJokenflagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_joken_viewTable.JokenflagColumn)
        End Function

        Public Function IsBunshoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Kwdidx_l1_27_joken_viewTable.BunshoColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull.Value. A column that disallows nulls throws NoNullAllowedException.
        ''' </summary>
        Public Sub SetDrug_codeColumnNull()
            Me(Me.m_Kwdidx_l1_27_joken_viewTable.Drug_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrug_nameColumnNull()
            Me(Me.m_Kwdidx_l1_27_joken_viewTable.Drug_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_prm_code1ColumnNull()
            Me(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_prm_code1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_prm_code2ColumnNull()
            Me(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_prm_code2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetKwd_bunsho_noColumnNull()
            Me(Me.m_Kwdidx_l1_27_joken_viewTable.Kwd_bunsho_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetJokenflagColumnNull()
            Me(Me.m_Kwdidx_l1_27_joken_viewTable.JokenflagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call, the Bunsho getter throws until a string is assigned again.
        ''' </summary>
        Public Sub SetBunshoColumnNull()
            Me(Me.m_Kwdidx_l1_27_joken_viewTable.BunshoColumn) = System.Convert.DBNull
        End Sub
    End Class
#End Region
End Namespace
