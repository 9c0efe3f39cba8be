' Builds a Saler entity empty, from nineteen explicit values, or from a Schema.SalerRow, and
' copies each value into the property of the same name on Models.Saler. Contact details, ordering
' and expiry pass through unvalidated: no address, phone or e-mail format is checked here.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' 代理店マスタBusiness Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Saler
        Inherits Models.Saler

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Leaves the object at the defaults the base class sets.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal saler_id As Integer _
                       , ByVal saler_name As String _
                       , ByVal zipcode As String _
                       , ByVal address1 As String _
                       , ByVal address2 As String _
                       , ByVal phone As String _
                       , ByVal fax As String _
                       , ByVal charge_section As String _
                       , ByVal charge_name As String _
                       , ByVal email_address As String _
                       , ByVal remark As String _
                       , ByVal seq As Integer _
                       , ByVal expire_date As Date _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Me. keeps each assignment aimed at the property, since Visual Basic treats the
            ' parameter of the same spelling as an identical name.
            Me.Saler_id = saler_id
            Me.Saler_name = saler_name
            ' Zipcode through Remark are nine consecutive Strings, so a shifted argument list
            ' still compiles and puts each text in the wrong property.
            Me.Zipcode = zipcode
            Me.Address1 = address1
            Me.Address2 = address2
            Me.Phone = phone
            Me.Fax = fax
            Me.Charge_section = charge_section
            Me.Charge_name = charge_name
            Me.Email_address = email_address
            Me.Remark = remark
            ' Seq and Expire_date are stored as passed. A Nothing Expire_date arrives as
            ' Date.MinValue.
            Me.Seq = seq
            Me.Expire_date = expire_date
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.SalerRow)
            ' Mirrors the full constructor column for column and adds no null handling for any
            ' column.
            Me.Saler_id = row.Saler_id
            Me.Saler_name = row.Saler_name
            Me.Zipcode = row.Zipcode
            Me.Address1 = row.Address1
            Me.Address2 = row.Address2
            Me.Phone = row.Phone
            Me.Fax = row.Fax
            Me.Charge_section = row.Charge_section
            Me.Charge_name = row.Charge_name
            Me.Email_address = row.Email_address
            Me.Remark = row.Remark
            Me.Seq = row.Seq
            Me.Expire_date = row.Expire_date
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Only the parameterless constructor calls this.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
