' Gives the blood inspection model a Business-layer type with three constructors: an empty one,
' one taking a value per property, and one filling the object from a Schema.Bloodinspection_tRow.
' The filled constructors copy values into the inherited properties in a fixed order with no
' checks or conversion. As a result, Data_state and the create and update audit fields arrive
' exactly as the caller or row supplies them.
Namespace Business
Public Class Bloodinspection_t
  Inherits FENDAZA.Models.Bloodinspection_t


#Region " コンストラクタ "

  ''' <summary>
  ''' Leaves each property at the base class default. Only this constructor runs InitializeClass, so
  ''' setup added there will not reach objects built from arguments or rows.
  ''' </summary>
  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  ''' <summary>
  ''' Each parameter has its property's name apart from case, and Visual Basic ignores case. The Me.
  ''' prefix is what makes the left side the property; without it each line would assign a parameter
  ''' to itself.
  ''' </summary>
  Public Sub New(ByVal bloodinspection_id As Integer, _
                   ByVal patient_id As Integer, _
                   ByVal examination_date As Date, _
                   ByVal seq As Integer, _
                   ByVal nyubi As String, _
                   ByVal yoketsu As String, _
                   ByVal inspection_code As String, _
                  ByVal inspection_name As String, _
                  ByVal inspection_result As String, _
                  ByVal komento1 As String, _
                  ByVal komento2 As String, _
                  ByVal standard As String, _
                  ByVal unit As String, _
                  ByVal base_id As Integer, _
                  ByVal create_date As Date, _
                  ByVal create_user_id As Integer, _
                  ByVal update_date As Date, _
                  ByVal update_user_id As Integer, _
                  ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    Me.Bloodinspection_id = bloodinspection_id
    Me.Patient_id = patient_id
    Me.Examination_date = examination_date
    Me.Seq = seq
    Me.Nyubi = nyubi
    Me.Yoketsu = yoketsu
    Me.Inspection_code = inspection_code
    Me.Inspection_name = inspection_name
    Me.Inspection_result = inspection_result
    Me.Komento1 = komento1
    Me.Komento2 = komento2
    Me.Standard = standard
    Me.Unit = unit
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
  Public Sub New(ByVal row As Schema.Bloodinspection_tRow)

    MyBase.New()

    Me.Bloodinspection_id = row.Bloodinspection_id
    Me.Patient_id = row.Patient_id
    Me.Examination_date = row.Examination_date
    Me.Seq = row.Seq
    Me.Nyubi = row.Nyubi
    Me.Yoketsu = row.Yoketsu
    Me.Inspection_code = row.Inspection_code
    Me.Inspection_name = row.Inspection_name
    Me.Inspection_result = row.Inspection_result
    Me.Komento1 = row.Komento1
    Me.Komento2 = row.Komento2
    Me.Standard = row.Standard
    Me.Unit = row.Unit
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
