' Extends the Rece_yj_convert model, a wide record of code, name and packing columns plus a start
' and end date, with constructors that build it empty, from 33 values in order, or from a
' Rece_yj_convertRow. Both filling constructors assign the same properties in the same order, so
' both must be changed together whenever a column is added or removed.
Imports FENDAZA.Schema

Namespace Business
Public Class Rece_yj_convert
    Inherits FENDAZA.Models.Rece_yj_convert

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' The 24 arguments from hot9_code to master_update_date are all Strings, including
    ''' numeric-looking ones such as packing_num and packing_quantity, so their position is the only
    ''' thing keeping them apart in a positional call; swapping jan_code and yj_code, for example,
    ''' compiles without complaint and stores each in the other's property.
    ''' </summary>
    Sub New( _
     ByVal rece_yj_convert_id As Integer, _
     ByVal hot9_code As String, _
     ByVal hot7_code As String, _
     ByVal company_no As String, _
     ByVal prepare_no As String, _
     ByVal logistical_no As String, _
     ByVal jan_code As String, _
     ByVal yakkakizyun_code As String, _
     ByVal yj_code As String, _
     ByVal drug_code As String, _
     ByVal drug_code_2 As String, _
     ByVal notice_name As String, _
     ByVal sales_name As String, _
     ByVal rece_name As String, _
     ByVal unit As String, _
     ByVal packing_form As String, _
     ByVal packing_num As String, _
     ByVal packing_unit As String, _
     ByVal packing_quantity As String, _
     ByVal packing_volume_unit As String, _
     ByVal zaikei As String, _
     ByVal manufacturer As String, _
     ByVal sales_company As String, _
     ByVal record_kbn As String, _
     ByVal master_update_date As String, _
     ByVal start_date As Date, _
     ByVal end_date As Date, _
     ByVal base_id As Integer, _
     ByVal create_date As Date, _
     ByVal create_user_id As Integer, _
     ByVal update_date As Date, _
     ByVal update_user_id As Integer, _
     ByVal data_state As FENDAZA.Common.Enums.DataState _
    )

        ' Each parameter hides the property of the same name because VB ignores case, so the Me.
        ' prefix is what sends the value to the property rather than back to the parameter.
        Me.Rece_yj_convert_id = rece_yj_convert_id
        Me.Hot9_code = hot9_code
        Me.Hot7_code = hot7_code
        Me.Company_no = company_no
        Me.Prepare_no = prepare_no
        Me.Logistical_no = logistical_no
        Me.Jan_code = jan_code
        Me.Yakkakizyun_code = yakkakizyun_code
        Me.Yj_code = yj_code
        Me.Drug_code = drug_code
        Me.Drug_code_2 = drug_code_2
        Me.Notice_name = notice_name
        Me.Sales_name = sales_name
        Me.Rece_name = rece_name
        Me.Unit = unit
        Me.Packing_form = packing_form
        Me.Packing_num = packing_num
        Me.Packing_unit = packing_unit
        Me.Packing_quantity = packing_quantity
        Me.Packing_volume_unit = packing_volume_unit
        Me.Zaikei = zaikei
        Me.Manufacturer = manufacturer
        Me.Sales_company = sales_company
        Me.Record_kbn = record_kbn
        ' Master_update_date arrives as text while Start_date and End_date arrive as Date values,
        ' so no date parsing happens in this constructor and the caller supplies the string in
        ' whatever form the model expects.
        Me.Master_update_date = master_update_date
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
    ''' Bare names resolve to the inherited properties because row is the only parameter; the order
    ''' matches the field constructor one for one.
    ''' </summary>
    Sub New(ByVal row As Rece_yj_convertRow)
        Rece_yj_convert_id = row.Rece_yj_convert_id
        Hot9_code = row.Hot9_code
        Hot7_code = row.Hot7_code
        Company_no = row.Company_no
        Prepare_no = row.Prepare_no
        Logistical_no = row.Logistical_no
        Jan_code = row.Jan_code
        Yakkakizyun_code = row.Yakkakizyun_code
        Yj_code = row.Yj_code
        Drug_code = row.Drug_code
        Drug_code_2 = row.Drug_code_2
        Notice_name = row.Notice_name
        Sales_name = row.Sales_name
        Rece_name = row.Rece_name
        Unit = row.Unit
        Packing_form = row.Packing_form
        Packing_num = row.Packing_num
        Packing_unit = row.Packing_unit
        Packing_quantity = row.Packing_quantity
        Packing_volume_unit = row.Packing_volume_unit
        Zaikei = row.Zaikei
        Manufacturer = row.Manufacturer
        Sales_company = row.Sales_company
        Record_kbn = row.Record_kbn
        Master_update_date = row.Master_update_date
        Start_date = row.Start_date
        End_date = row.End_date
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' Called only by the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
