Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Yohoyoryo_stage2Row
        Inherits DataRow

        Private m_Yohoyoryo_stage2Table As Yohoyoryo_stage2Table

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_Yohoyoryo_stage2Table = CType(Me.Table, Yohoyoryo_stage2Table)
        End Sub

        Public Property YJcode() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.YJcodeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.YJcodeColumn) = value
            End Set
        End Property

        Public Property Nenrei_saisho() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Nenrei_saishoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Nenrei_saishoColumn) = value
            End Set
        End Property

        Public Property Nenrei_saidai() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Nenrei_saidaiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Nenrei_saidaiColumn) = value
            End Set
        End Property

        Public Property Nichirei_saisho() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Nichirei_saishoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Nichirei_saishoColumn) = value
            End Set
        End Property

        Public Property Nichirei_saidai() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Nichirei_saidaiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Nichirei_saidaiColumn) = value
            End Set
        End Property

        Public Property Taiju_keisu() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Taiju_keisuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Taiju_keisuColumn) = value
            End Set
        End Property

        Public Property Taihyomenseki_keisu() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Taihyomenseki_keisuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Taihyomenseki_keisuColumn) = value
            End Set
        End Property

        Public Property Taihyomenseki_tani() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Taihyomenseki_taniColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Taihyomenseki_taniColumn) = value
            End Set
        End Property

        Public Property Toyoryo_kubun() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyoryo_kubunColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyoryo_kubunColumn) = value
            End Set
        End Property

        Public Property Toyokaisu_kagen() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyokaisu_kagenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyokaisu_kagenColumn) = value
            End Set
        End Property

        Public Property Toyokaisu_jogen() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyokaisu_jogenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyokaisu_jogenColumn) = value
            End Set
        End Property

        Public Property Toyokeiro_daibunrui_code() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyokeiro_daibunrui_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyokeiro_daibunrui_codeColumn) = value
            End Set
        End Property

        Public Property Toyokeiro() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.ToyokeiroColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.ToyokeiroColumn) = value
            End Set
        End Property

        Public Property Toyotani() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.ToyotaniColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.ToyotaniColumn) = value
            End Set
        End Property

        Public Property Toyosaishoyoryo() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.ToyosaishoyoryoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.ToyosaishoyoryoColumn) = value
            End Set
        End Property

        Public Property Toyotujoyoryo_saisho() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saishoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saishoColumn) = value
            End Set
        End Property

        Public Property Toyotujoyoryo_saidai() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saidaiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saidaiColumn) = value
            End Set
        End Property

        Public Property Toyosaidaiyoryo() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.ToyosaidaiyoryoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.ToyosaidaiyoryoColumn) = value
            End Set
        End Property

        Public Property Toyotani_sz() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyotani_szColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyotani_szColumn) = value
            End Set
        End Property

        Public Property Toyosaishoyoryo_sz() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyosaishoyoryo_szColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyosaishoyoryo_szColumn) = value
            End Set
        End Property

        Public Property Toyotujoyoryo_saisho_sz() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saisho_szColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saisho_szColumn) = value
            End Set
        End Property

        Public Property Toyotujoyoryo_saidai_sz() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saidai_szColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saidai_szColumn) = value
            End Set
        End Property

        Public Property Toyosaidaiyoryo_sz() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Toyosaidaiyoryo_szColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Toyosaidaiyoryo_szColumn) = value
            End Set
        End Property

        Public Property Mujokentoyoryo_jogen_kubun() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogen_kubunColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogen_kubunColumn) = value
            End Set
        End Property

        Public Property Mujokentoyoryo_jogen() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogenColumn) = value
            End Set
        End Property

        Public Property Mujokentoyoryo_jogen_sz() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogen_szColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogen_szColumn) = value
            End Set
        End Property

        Public Property Mujokentoyoryo_tani_kubun() As String
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_tani_kubunColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_tani_kubunColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Yohoyoryo_stage2Table.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Yohoyoryo_stage2Table.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Yohoyoryo_stage2Table.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Yohoyoryo_stage2Table.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Yohoyoryo_stage2Table.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Yohoyoryo_stage2Table.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Yohoyoryo_stage2Table.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsYJcodeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.YJcodeColumn)
        End Function

        Public Function IsNenrei_saishoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Nenrei_saishoColumn)
        End Function

        Public Function IsNenrei_saidaiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Nenrei_saidaiColumn)
        End Function

        Public Function IsNichirei_saishoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Nichirei_saishoColumn)
        End Function

        Public Function IsNichirei_saidaiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Nichirei_saidaiColumn)
        End Function

        Public Function IsTaiju_keisuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Taiju_keisuColumn)
        End Function

        Public Function IsTaihyomenseki_keisuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Taihyomenseki_keisuColumn)
        End Function

        Public Function IsTaihyomenseki_taniColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Taihyomenseki_taniColumn)
        End Function

        Public Function IsToyoryo_kubunColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyoryo_kubunColumn)
        End Function

        Public Function IsToyokaisu_kagenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyokaisu_kagenColumn)
        End Function

        Public Function IsToyokaisu_jogenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyokaisu_jogenColumn)
        End Function

        Public Function IsToyokeiro_daibunrui_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyokeiro_daibunrui_codeColumn)
        End Function

        Public Function IsToyokeiroColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.ToyokeiroColumn)
        End Function

        Public Function IsToyotaniColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.ToyotaniColumn)
        End Function

        Public Function IsToyosaishoyoryoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.ToyosaishoyoryoColumn)
        End Function

        Public Function IsToyotujoyoryo_saishoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saishoColumn)
        End Function

        Public Function IsToyotujoyoryo_saidaiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saidaiColumn)
        End Function

        Public Function IsToyosaidaiyoryoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.ToyosaidaiyoryoColumn)
        End Function

        Public Function IsToyotani_szColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyotani_szColumn)
        End Function

        Public Function IsToyosaishoyoryo_szColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyosaishoyoryo_szColumn)
        End Function

        Public Function IsToyotujoyoryo_saisho_szColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saisho_szColumn)
        End Function

        Public Function IsToyotujoyoryo_saidai_szColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saidai_szColumn)
        End Function

        Public Function IsToyosaidaiyoryo_szColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Toyosaidaiyoryo_szColumn)
        End Function

        Public Function IsMujokentoyoryo_jogen_kubunColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogen_kubunColumn)
        End Function

        Public Function IsMujokentoyoryo_jogenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogenColumn)
        End Function

        Public Function IsMujokentoyoryo_jogen_szColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogen_szColumn)
        End Function

        Public Function IsMujokentoyoryo_tani_kubunColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_tani_kubunColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Yohoyoryo_stage2Table.Data_stateColumn)
        End Function

        Public Sub SetYJcodeColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.YJcodeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNenrei_saishoColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Nenrei_saishoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNenrei_saidaiColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Nenrei_saidaiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNichirei_saishoColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Nichirei_saishoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNichirei_saidaiColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Nichirei_saidaiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTaiju_keisuColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Taiju_keisuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTaihyomenseki_keisuColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Taihyomenseki_keisuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTaihyomenseki_taniColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Taihyomenseki_taniColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyoryo_kubunColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyoryo_kubunColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyokaisu_kagenColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyokaisu_kagenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyokaisu_jogenColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyokaisu_jogenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyokeiro_daibunrui_codeColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyokeiro_daibunrui_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyokeiroColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.ToyokeiroColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyotaniColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.ToyotaniColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyosaishoyoryoColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.ToyosaishoyoryoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyotujoyoryo_saishoColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saishoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyotujoyoryo_saidaiColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saidaiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyosaidaiyoryoColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.ToyosaidaiyoryoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyotani_szColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyotani_szColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyosaishoyoryo_szColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyosaishoyoryo_szColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyotujoyoryo_saisho_szColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saisho_szColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyotujoyoryo_saidai_szColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyotujoyoryo_saidai_szColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetToyosaidaiyoryo_szColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Toyosaidaiyoryo_szColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMujokentoyoryo_jogen_kubunColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogen_kubunColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMujokentoyoryo_jogenColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMujokentoyoryo_jogen_szColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_jogen_szColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMujokentoyoryo_tani_kubunColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Mujokentoyoryo_tani_kubunColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Yohoyoryo_stage2Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
