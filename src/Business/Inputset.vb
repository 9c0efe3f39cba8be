' Wraps Models.Inputset, setting its twenty-one properties from positional values or from a
' Schema.InputsetRow. Both constructors assign the same properties in the same order, and neither
' checks nor converts any value.
Namespace Business
Public Class Inputset
    Inherits Models.Inputset


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Amount1, Amount2 and Convert are Decimal, and the four Input_value fields are Strings, all
    ''' stored as given. Comment through input_division is a run of six Strings, so an argument
    ''' placed in the wrong slot there still compiles.
    ''' </summary>
    Public Sub New(ByVal set_code As String, ByVal set_id As Integer, ByVal input_code As String, ByVal amount1 As Decimal, ByVal amount2 As Decimal, ByVal count_number As Integer, ByVal comment As String, ByVal input_value1 As String, ByVal input_value2 As String, ByVal input_value3 As String, ByVal input_value4 As String, ByVal input_division As String, ByVal convert As Decimal, ByVal start_date As Date, ByVal end_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        Me.Set_code = set_code
        Me.Set_id = set_id
        Me.Input_code = input_code
        Me.Amount1 = amount1
        Me.Amount2 = amount2
        Me.Count_number = count_number
        Me.Comment = comment
        Me.Input_value1 = input_value1
        Me.Input_value2 = input_value2
        Me.Input_value3 = input_value3
        Me.Input_value4 = input_value4
        Me.Input_division = input_division
        ' Inside this class an unqualified Convert resolves to this inherited property before the
        ' framework's conversion class, so conversion calls added here must be written as
        ' System.Convert.
        Me.Convert = convert
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.InputsetRow)
        Me.Set_code = row.Set_code
        Me.Set_id = row.Set_id
        Me.Input_code = row.Input_code
        Me.Amount1 = row.Amount1
        Me.Amount2 = row.Amount2
        Me.Count_number = row.Count_number
        Me.Comment = row.Comment
        Me.Input_value1 = row.Input_value1
        Me.Input_value2 = row.Input_value2
        Me.Input_value3 = row.Input_value3
        Me.Input_value4 = row.Input_value4
        Me.Input_division = row.Input_division
        Me.Convert = row.Convert
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only for the parameterless constructor, not for the value or row constructors.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
