' Gives typed access to one row of a Dosage_kaisu_viewTable holding a code, a name and a Kaisu
' count, each read and written through the table's column objects cached in the constructor.
' Getters throw on a null cell, so the Is...ColumnNull tests must come first.
Imports FENDAZA.Common

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dosage_kaisu_viewRow
    Inherits System.Data.DataRow

    Private m_Dosage_kaisu_viewTable As Dosage_kaisu_viewTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException if the table is not a Dosage_kaisu_viewTable.
        m_Dosage_kaisu_viewTable = CType(Me.Table, Dosage_kaisu_viewTable)
    End Sub

    'Dosage_kaisu_view.Medical_code
    Public Property Medical_code() As Int32
        Get
            ' Medical_code is an Int32 here but a String in Dosage_viewRow and Dosage_freeRow, so
            ' matching these rows against those needs an explicit conversion.
            Return CType(Me(Me.m_Dosage_kaisu_viewTable.Medical_codeColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_kaisu_viewTable.Medical_codeColumn) = Value
        End Set
    End Property

    'Dosage_kaisu_view.Name
    Public Property Name() As String
        Get
            Return CType(Me(Me.m_Dosage_kaisu_viewTable.NameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Dosage_kaisu_viewTable.NameColumn) = Value
        End Set
    End Property

    'Dosage_kaisu_view.Kaisu
    Public Property Kaisu() As Int32
        Get
            Return CType(Me(Me.m_Dosage_kaisu_viewTable.KaisuColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_kaisu_viewTable.KaisuColumn) = Value
        End Set
    End Property

    Public Function IsMedical_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_kaisu_viewTable.Medical_codeColumn)
    End Function

    Public Function IsNameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_kaisu_viewTable.NameColumn)
    End Function

    Public Function IsKaisuColumnNull() As Boolean
        ' Tells an absent Kaisu apart from a count of 0, since the Kaisu getter throws on null
        ' instead of returning 0.
        Return Me.IsNull(Me.m_Dosage_kaisu_viewTable.KaisuColumn)
    End Function

    Public Sub SetMedical_codeColumnNull()
        Me(Me.m_Dosage_kaisu_viewTable.Medical_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNameColumnNull()
        Me(Me.m_Dosage_kaisu_viewTable.NameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKaisuColumnNull()
        Me(Me.m_Dosage_kaisu_viewTable.KaisuColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
