' Gives the Calculate_mst model a Business-layer type built empty, from positional values or from
' a Schema.Calculate_mstRow. Low_count, High_count and Tensu are Decimals. The filled constructors
' copy them in unchanged together with Calculate_id, Henkou_kbn, the validity dates and the audit
' fields.
Namespace Business
Public Class Calculate_mst
    Inherits FENDAZA.Models.Calculate_mst


#Region " コンストラクタ "

    Public Sub New()

        MyBase.New()

        Me.InitializeClass()

    End Sub

    ''' <summary>
    ''' No constructor checks that Low_count is at most High_count or that Start_date precedes
    ''' End_date. For example, Low_count 5 and High_count 2 are stored as passed.
    ''' </summary>
    Public Sub New(ByVal henkou_kbn As String, _
                     ByVal calculate_id As Integer, _
                     ByVal low_count As Decimal, _
                     ByVal high_count As Decimal, _
                     ByVal houkatu_kbn As String, _
                     ByVal tensu As Decimal, _
                     ByVal start_date As Date, _
                     ByVal end_date As Date, _
                     ByVal base_id As Integer, _
                     ByVal create_date As Date, _
                     ByVal create_user_id As Integer, _
                     ByVal update_date As Date, _
                     ByVal update_user_id As Integer, _
                     ByVal data_state As FENDAZA.Common.Enums.DataState)

        MyBase.New()

        Me.Henkou_kbn = henkou_kbn
        Me.Calculate_id = calculate_id
        Me.Low_count = low_count
        Me.High_count = high_count
        Me.Houkatu_kbn = houkatu_kbn
        Me.Tensu = tensu
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state

    End Sub


    ''' <summary>
    ''' Reads each typed column into the property of the same name, including Data_state.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Calculate_mstRow)

        MyBase.New()

        Me.Henkou_kbn = row.Henkou_kbn
        Me.Calculate_id = row.Calculate_id
        Me.Low_count = row.Low_count
        Me.High_count = row.High_count
        Me.Houkatu_kbn = row.Houkatu_kbn
        Me.Tensu = row.Tensu
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state

    End Sub

#End Region

    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
