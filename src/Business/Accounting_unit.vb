' Wraps the Models accounting-unit record in a Business type that can be built three ways: empty,
' from explicit values, or from a Schema row. The value constructor and the row constructor write
' the same properties in the same order, so a column added to the model needs a line in both, or
' one of the two paths leaves it at its default. No value is checked or converted on the way in;
' each argument or column is stored exactly as given.
Namespace Business
Public Class Accounting_unit
    Inherits FENDAZA.Models.Accounting_unit
#Region "コンストラクタ"
    ''' <summary>
    ''' Only this constructor runs InitializeClass, so setup placed there does not reach objects
    ''' made by the other two constructors; every property otherwise keeps the base class default.
    ''' </summary>
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' VB ignores case, so each parameter shadows the inherited property of the same name, and the
    ''' Me. qualifier is what makes the left side the property; without it the parameter would be
    ''' assigned to itself. Arguments are positional, and same-typed neighbours such as the Date and
    ''' Integer audit pairs still compile if swapped.
    ''' </summary>
    Public Sub New(ByVal accounting_unit_id As Integer, ByVal accounting_unit_name As String, ByVal representative_position As String, ByVal representative_name As String, ByVal zipcode As String, ByVal address1 As String, ByVal address2 As String, ByVal phone As String, ByVal bank_name As String, ByVal branch_name As String, ByVal account_kbn As FENDAZA.Common.Enums.AccountKbn, ByVal account_number As String, ByVal account_name As String, ByVal seq As Integer, ByVal expire_date As Date, ByVal short_name As String, ByVal medical_no_header As String, ByVal sales_target As Decimal, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Accounting_unit_id = accounting_unit_id
        Me.Accounting_unit_name = accounting_unit_name
        Me.Representative_position = representative_position
        Me.Representative_name = representative_name
        Me.Zipcode = zipcode
        Me.Address1 = address1
        Me.Address2 = address2
        Me.Phone = phone
        Me.Bank_name = bank_name
        Me.Branch_name = branch_name
        Me.Account_kbn = account_kbn
        Me.Account_number = account_number
        Me.Account_name = account_name
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Short_name = short_name
        Me.Medical_no_header = medical_no_header
        Me.Sales_target = sales_target
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Reads each column through the row's typed properties; a Nothing row throws
    ''' NullReferenceException at the first read, before any property is set.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Accounting_unitRow)
        Me.Accounting_unit_id = row.Accounting_unit_id
        Me.Accounting_unit_name = row.Accounting_unit_name
        Me.Representative_position = row.Representative_position
        Me.Representative_name = row.Representative_name
        Me.Zipcode = row.Zipcode
        Me.Address1 = row.Address1
        Me.Address2 = row.Address2
        Me.Phone = row.Phone
        Me.Bank_name = row.Bank_name
        Me.Branch_name = row.Branch_name
        Me.Account_kbn = row.Account_kbn
        Me.Account_number = row.Account_number
        Me.Account_name = row.Account_name
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Short_name = row.Short_name
        Me.Medical_no_header = row.Medical_no_header
        Me.Sales_target = row.Sales_target
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
#End Region

#Region "クラス初期化"
    Private Sub InitializeClass()
    End Sub
#End Region
End Class
End Namespace
