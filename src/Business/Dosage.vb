' Wraps a Models.Dosage record in a Business type that can be filled either from seventeen
' separate values or from a Schema.DosageRow. Both filling constructors first chain to the
' parameterless one, which calls InitializeClass. They then assign every value to the inherited
' properties in the same order, so the two paths set the same properties.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Dosage
    Inherits Models.Dosage

    ''' <summary>
    ''' Implicitly runs the Models.Dosage parameterless constructor and then InitializeClass. The
    ''' other two constructors reach InitializeClass only through this one.
    ''' </summary>
    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Dosage from Models.Dosage
    Public Sub New(ByVal medical_code As System.String _
                 , ByVal medical_division As System.String _
                 , ByVal medical_category As System.String _
                 , ByVal kanji_digits As System.Int32 _
                 , ByVal name As System.String _
                 , ByVal kana_digits As System.Int32 _
                 , ByVal kana As System.String _
                 , ByVal start_date As System.DateTime _
                 , ByVal end_date As System.DateTime _
                 , ByVal hidden_flag As System.Boolean _
                 , ByVal seq As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState _
                 , ByVal dosage_flag As System.Int32)

        ' Me.New() must be the first statement when a VB constructor chains to another one, so
        ' InitializeClass runs before any property is assigned. No argument is checked: Nothing
        ' strings and any Int32 or DateTime go to the setters as given.
        Me.New()
        Me.Medical_code = medical_code
        Me.Medical_division = medical_division
        Me.Medical_category = medical_category
        Me.Kanji_digits = kanji_digits
        Me.Name = name
        Me.Kana_digits = kana_digits
        Me.Kana = kana
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Hidden_flag = hidden_flag
        Me.Seq = seq
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
        Me.Dosage_flag = dosage_flag
    End Sub

    Public Sub New(ByVal row As Schema.DosageRow)
        Me.New()
        ' A Nothing row throws NullReferenceException at this first column read, after Me.New()
        ' has already run.
        Me.Medical_code = row.Medical_code
        Me.Medical_division = row.Medical_division
        Me.Medical_category = row.Medical_category
        Me.Kanji_digits = row.Kanji_digits
        Me.Name = row.Name
        Me.Kana_digits = row.Kana_digits
        Me.Kana = row.Kana
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Hidden_flag = row.Hidden_flag
        Me.Seq = row.Seq
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
        Me.Dosage_flag = row.Dosage_flag
    End Sub

    ''' <summary>
    ''' Has no statements, but every constructor reaches it through Me.New(). Code placed here would
    ''' run before any property is set by the filling constructors.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
