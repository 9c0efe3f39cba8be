' Gives typed access to one row of the Inspection_data_seq_view table. The constructor caches the
' owning typed table, and each property and helper indexes the underlying DataRow through that
' table's column objects. Both columns are strings, and each has an Is...ColumnNull and
' Set...ColumnNull pair for DBNull.
Option Explicit On
Option Strict On

Namespace Schema
    ''' <summary>
    '''　C(CREATE)R(READ)U(UPDATE)D(DELETE)情報（Inspection_data_seq_viewテーブル）
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Inspection_data_seq_viewRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once in the constructor, so the later column lookups need no cast of Me.Table.
        ''' </summary>
        Private m_Inspection_data_seq_viewTable As Inspection_data_seq_viewTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Throws InvalidCastException if the table that built this row is not an
            ' Inspection_data_seq_viewTable.
            Me.m_Inspection_data_seq_viewTable = CType(Me.Table, Inspection_data_seq_viewTable)
        End Sub

        Public Property Inspection() As String
            Get
                ' A null cell holds DBNull, which this String cast rejects, so test
                ' IsInspectionColumnNull before reading.
                Return CType(Me(Me.m_Inspection_data_seq_viewTable.InspectionColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Inspection_data_seq_viewTable.InspectionColumn) = value
            End Set
        End Property

        Public Property Seq() As String
            Get
                ' Same DBNull rule as Inspection; test IsSeqColumnNull first.
                Return CType(Me(Me.m_Inspection_data_seq_viewTable.SeqColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Inspection_data_seq_viewTable.SeqColumn) = value
            End Set
        End Property

        Public Function IsInspectionColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_data_seq_viewTable.InspectionColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_data_seq_viewTable.SeqColumn)
        End Function

        Public Sub SetInspectionColumnNull()
            ' Writes DBNull rather than Nothing, so IsInspectionColumnNull reports True
            ' afterwards.
            Me(Me.m_Inspection_data_seq_viewTable.InspectionColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Inspection_data_seq_viewTable.SeqColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
