' Business-layer Tax holds a Tax_rate with its Start_date and End_date, a Tax_kbn and a
' Decimals_kbn, plus audit fields, and is built empty, from twelve explicit values, or from a
' Schema TaxRow with each value copied one to one.
Namespace Business

    Public Class Tax

#Region " Declarations "
        Inherits FENDAZA.Models.Tax

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Base defaults only.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Stores Tax_rate as the Decimal passed, so whatever scale the caller uses, such as 0.1 or
        ''' 10, is kept unchanged; nothing checks its range or that Start_date is before End_date.
        ''' </summary>
        Public Sub New( _
           ByVal tax_id As Integer, _
           ByVal start_date As DateTime, _
           ByVal end_date As DateTime, _
           ByVal tax_kbn As Common.Enums.TaxKbn, _
           ByVal tax_rate As Decimal, _
           ByVal decimals_kbn As Common.Enums.DecimalsKbn, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Tax_id = tax_id
           Me.Start_date = start_date
           Me.End_date = end_date
           Me.Tax_kbn = tax_kbn
           Me.Tax_rate = tax_rate
           Me.Decimals_kbn = decimals_kbn
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Reads the same twelve columns from the row; a Nothing row fails on the first read, and
        ''' InitializeClass is not called.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.TaxRow)

           Me.Tax_id = row.Tax_id
           Me.Start_date = row.Start_date
           Me.End_date = row.End_date
           Me.Tax_kbn = row.Tax_kbn
           Me.Tax_rate = row.Tax_rate
           Me.Decimals_kbn = row.Decimals_kbn
           Me.Base_id = row.Base_id
           Me.Create_date = row.Create_date
           Me.Create_user_id = row.Create_user_id
           Me.Update_date = row.Update_date
           Me.Update_user_id = row.Update_user_id
           Me.Data_state = row.Data_state

        End Sub


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
