' Gives the Calculate_limit model a Business-layer type built empty, from positional values or
' from a Schema.Calculate_limitRow. Both filled constructors copy the same properties in the same
' order, and neither takes a Base_id. Henkou_date and Haishi_date are Strings while Start_date and
' End_date are Dates, so callers handle the first two as text.
Namespace Business
Public Class Calculate_limit
    Inherits FENDAZA.Models.Calculate_limit


#Region " コンストラクタ "

    Public Sub New()

        MyBase.New()

        Me.InitializeClass()

    End Sub

    ''' <summary>
    ''' Other1 and Other2 are Integers while Other3 to Other5 are Strings. Calculate_code and
    ''' Calculate_limit are Integers, and the remaining codes and names are Strings.
    ''' </summary>
    Public Sub New(ByVal henkou_kbn As String, _
                     ByVal master_code As String, _
                     ByVal master_name As String, _
                     ByVal calculate_code As Integer, _
                     ByVal calculate_name As String, _
                     ByVal calculate_limit As Integer, _
                   ByVal special_case As String, _
                   ByVal other1 As Integer, _
                   ByVal other2 As Integer, _
                   ByVal other3 As String, _
                   ByVal other4 As String, _
                   ByVal other5 As String, _
                   ByVal henkou_date As String, _
                   ByVal haishi_date As String, _
                   ByVal start_date As Date, _
                   ByVal end_date As Date, _
                     ByVal create_date As Date, _
                     ByVal create_user_id As Integer, _
                     ByVal update_date As Date, _
                     ByVal update_user_id As Integer, _
                     ByVal data_state As FENDAZA.Common.Enums.DataState)

        MyBase.New()

        Me.Henkou_kbn = henkou_kbn
        Me.Master_code = master_code
        Me.Master_name = master_name
        Me.Calculate_code = calculate_code
        Me.Calculate_name = calculate_name
        ' The parameter calculate_limit matches both this property and the class name apart from
        ' case. The Me. prefix picks the property, and the bare name on the right resolves to the
        ' parameter as the innermost declaration.
        Me.Calculate_limit = calculate_limit
        Me.Special_case = special_case
        Me.Other1 = other1
        Me.Other2 = other2
        Me.Other3 = other3
        Me.Other4 = other4
        Me.Other5 = other5
        Me.Henkou_date = henkou_date
        Me.Haishi_date = haishi_date
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state

    End Sub


    ''' <summary>
    ''' Reads each column of the typed row into the property of the same name, including Data_state.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Calculate_limitRow)

        MyBase.New()

        Me.Henkou_kbn = row.Henkou_kbn
        Me.Master_code = row.Master_code
        Me.Master_name = row.Master_name
        Me.Calculate_code = row.Calculate_code
        Me.Calculate_name = row.Calculate_name
        Me.Calculate_limit = row.Calculate_limit
        Me.Special_case = row.Special_case
        Me.Other1 = row.Other1
        Me.Other2 = row.Other2
        Me.Other3 = row.Other3
        Me.Other4 = row.Other4
        Me.Other5 = row.Other5
        Me.Henkou_date = row.Henkou_date
        Me.Haishi_date = row.Haishi_date
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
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
