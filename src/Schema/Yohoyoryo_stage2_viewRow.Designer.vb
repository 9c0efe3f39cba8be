Option Strict Off
Option Explicit On

Namespace Schema

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Yohoyoryo_stage2_viewRow
    Inherits System.Data.DataRow
    
    Private tableYohoyoryo_stage2_view As Yohoyoryo_stage2_viewTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableYohoyoryo_stage2_view = CType(Me.Table,Yohoyoryo_stage2_viewTable)
    End Sub
    
    Public Property Drug_code() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Drug_codeColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Drug_codeColumn) = value
        End Set
    End Property
    
    Public Property Drug_name() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Drug_nameColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Drug_nameColumn) = value
        End Set
    End Property
    
    Public Property Nenrei_saisho() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Nenrei_saishoColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Nenrei_saishoColumn) = value
        End Set
    End Property
    
    Public Property Nenrei_saidai() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Nenrei_saidaiColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Nenrei_saidaiColumn) = value
        End Set
    End Property
    
    Public Property Taiju_keisu() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Taiju_keisuColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Taiju_keisuColumn) = value
        End Set
    End Property
    
    Public Property Taihyomenseki_keisu() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Taihyomenseki_keisuColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Taihyomenseki_keisuColumn) = value
        End Set
    End Property
    
    Public Property Toyoryo_kubun() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Toyoryo_kubunColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Toyoryo_kubunColumn) = value
        End Set
    End Property
    
    Public Property Toyokaisu_jogen() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Toyokaisu_jogenColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Toyokaisu_jogenColumn) = value
        End Set
    End Property
    
    Public Property Tani_mei_sz() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Tani_mei_szColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Tani_mei_szColumn) = value
        End Set
    End Property
    
    Public Property Toyosaidaiyoryo_sz() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Toyosaidaiyoryo_szColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Toyosaidaiyoryo_szColumn) = value
        End Set
    End Property
    
    Public Property Mujokentoyoryo_jogen_kubun() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Mujokentoyoryo_jogen_kubunColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Mujokentoyoryo_jogen_kubunColumn) = value
        End Set
    End Property
    
    Public Property Mujokentoyoryo_jogen_sz() As String
        Get
            Return CType(Me(Me.tableYohoyoryo_stage2_view.Mujokentoyoryo_jogen_szColumn),String)
        End Get
        Set
            Me(Me.tableYohoyoryo_stage2_view.Mujokentoyoryo_jogen_szColumn) = value
        End Set
    End Property
    
    Public Function IsDrug_codeColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Drug_codeColumn)
    End Function
    
    Public Function IsDrug_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Drug_nameColumn)
    End Function
    
    Public Function IsNenrei_saishoColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Nenrei_saishoColumn)
    End Function
    
    Public Function IsNenrei_saidaiColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Nenrei_saidaiColumn)
    End Function
    
    Public Function IsTaiju_keisuColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Taiju_keisuColumn)
    End Function
    
    Public Function IsTaihyomenseki_keisuColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Taihyomenseki_keisuColumn)
    End Function
    
    Public Function IsToyoryo_kubunColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Toyoryo_kubunColumn)
    End Function
    
    Public Function IsToyokaisu_jogenColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Toyokaisu_jogenColumn)
    End Function
    
    Public Function IsTani_mei_szColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Tani_mei_szColumn)
    End Function
    
    Public Function IsToyosaidaiyoryo_szColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Toyosaidaiyoryo_szColumn)
    End Function
    
    Public Function IsMujokentoyoryo_jogen_kubunColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Mujokentoyoryo_jogen_kubunColumn)
    End Function
    
    Public Function IsMujokentoyoryo_jogen_szColumnNull() As Boolean
        Return Me.IsNull(Me.tableYohoyoryo_stage2_view.Mujokentoyoryo_jogen_szColumn)
    End Function
    
    Public Sub SetDrug_codeColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Drug_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDrug_nameColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Drug_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetNenrei_saishoColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Nenrei_saishoColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetNenrei_saidaiColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Nenrei_saidaiColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTaiju_keisuColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Taiju_keisuColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTaihyomenseki_keisuColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Taihyomenseki_keisuColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetToyoryo_kubunColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Toyoryo_kubunColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetToyokaisu_jogenColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Toyokaisu_jogenColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetTani_mei_szColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Tani_mei_szColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetToyosaidaiyoryo_szColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Toyosaidaiyoryo_szColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMujokentoyoryo_jogen_kubunColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Mujokentoyoryo_jogen_kubunColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMujokentoyoryo_jogen_szColumnNull()
        Me(Me.tableYohoyoryo_stage2_view.Mujokentoyoryo_jogen_szColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
