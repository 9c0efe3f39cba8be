' Business form of Models.Drug_name, filled from sixteen values or from a Schema.Drug_nameRow.
' Both constructors chain through Me.New() to InitializeClass. They then assign the codes and
' names, the Decimal Low_amount, Kasan_kb, Reigai_code, the Start_date and End_date pair, and the
' create, update and Data_state fields.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Drug_name
    Inherits Models.Drug_name

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Drug_name from Models.Drug_name
    Public Sub New(ByVal zaikei As System.String _
                 , ByVal drug_name_code As System.String _
                 , ByVal drug_name_name As System.String _
                 , ByVal ingredient_name As System.String _
                 , ByVal kikaku_name As System.String _
                 , ByVal low_amount As System.Decimal _
                 , ByVal remark As System.String _
                 , ByVal kasan_kb As System.Int32 _
                 , ByVal reigai_code As System.String _
                 , ByVal start_date As System.DateTime _
                 , ByVal end_date As System.DateTime _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Low_amount keeps its Decimal type throughout, so no rounding happens here. Start_date
        ' and End_date are assigned independently: for example, an End_date earlier than
        ' Start_date is assigned unchanged.
        Me.New()
        Me.Zaikei = zaikei
        Me.Drug_name_code = drug_name_code
        Me.Drug_name_name = drug_name_name
        Me.Ingredient_name = ingredient_name
        Me.Kikaku_name = kikaku_name
        Me.Low_amount = low_amount
        Me.Remark = remark
        Me.Kasan_kb = kasan_kb
        Me.Reigai_code = reigai_code
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Drug_nameRow)
        ' A Nothing row throws NullReferenceException at row.Zaikei. Otherwise each typed accessor
        ' is read once, in the same order as the explicit constructor.
        Me.New()
        Me.Zaikei = row.Zaikei
        Me.Drug_name_code = row.Drug_name_code
        Me.Drug_name_name = row.Drug_name_name
        Me.Ingredient_name = row.Ingredient_name
        Me.Kikaku_name = row.Kikaku_name
        Me.Low_amount = row.Low_amount
        Me.Remark = row.Remark
        Me.Kasan_kb = row.Kasan_kb
        Me.Reigai_code = row.Reigai_code
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Empty hook reached by both filling constructors through Me.New().
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
