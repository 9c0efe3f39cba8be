' Business form of Models.Documentmst_v6, a document master entry carrying Document_type and
' Document_seq. It can be built empty, from values or from a schema row. Both filled constructors
' copy in one order and call InitializeClass last. Option Strict On makes any narrowing between a
' row column and its property a compile error.
Option Explicit On
Option Infer On
Option Strict On
Namespace Business
    Public Class Documentmst_v6
        Inherits Models.Documentmst_v6

#Region "Constructors"

        Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        Public Sub New(document_type As Integer, document_seq As Integer, document_name As String, insurance_flg As String, dentistry_kbn As String, remark_only_flg As String, karte_kbn As String, karte_color As String, type_name As String, karte_type As Integer, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            MyBase.New()
            Me.Document_type = document_type
            Me.Document_seq = document_seq
            Me.Document_name = document_name
            ' Insurance_flg, Remark_only_flg, Dentistry_kbn and Karte_kbn are Strings, stored as
            ' text without being parsed into Boolean or numeric values.
            Me.Insurance_flg = insurance_flg
            Me.Dentistry_kbn = dentistry_kbn
            Me.Remark_only_flg = remark_only_flg
            Me.Karte_kbn = karte_kbn
            ' Karte_color is kept as text, and no colour conversion happens here.
            Me.Karte_color = karte_color
            Me.Type_name = type_name
            ' Karte_type is an Integer alongside the String Karte_kbn. The two are copied
            ' separately and not reconciled.
            Me.Karte_type = karte_type
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

            InitializeClass()
        End Sub

        ''' <summary>
        ''' A Nothing row throws NullReferenceException at the first read below, after MyBase.New
        ''' has run.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Documentmst_v6Row)

            MyBase.New()
            Me.Document_type = row.Document_type
            Me.Document_seq = row.Document_seq
            Me.Document_name = row.Document_name
            Me.Insurance_flg = row.Insurance_flg
            Me.Dentistry_kbn = row.Dentistry_kbn
            Me.Remark_only_flg = row.Remark_only_flg
            Me.Karte_kbn = row.Karte_kbn
            Me.Karte_color = row.Karte_color
            Me.Type_name = row.Type_name
            Me.Karte_type = row.Karte_type
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

            InitializeClass()
        End Sub

#End Region '"Constructors"
        Private Sub InitializeClass()
        End Sub

    End Class
End Namespace
