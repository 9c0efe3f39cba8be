Namespace Business
    ' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
    ' force regeneration of this file, delete it.
    ' The following class inherits the base definition with all the basic code.
    ' You can add your business logic into this class below.

    Public Class Reserve_remark_option
        Inherits FENDAZA.Models.Reserve_remark_option


        ''' <summary>
        ''' Only this constructor calls InitializeClass.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Item_id ties the option to its remark item, but nothing here checks that the item
        ''' exists. A row of Nothing throws NullReferenceException on the first read.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Reserve_remark_optionRow)
            Me.Option_id = row.Option_id
            Me.Item_id = row.Item_id
            Me.Caption = row.Caption
            Me.Expire_date = row.Expire_date
            Me.Seq = row.Seq
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

        End Sub

        ''' <summary>
        ''' Keep Me. on every assignment. The parameters share the property names and Visual Basic
        ''' ignores case, so the bare name is the parameter.
        ''' </summary>
        Public Sub New(ByVal Option_id As Integer, _
                     ByVal Item_id As Integer, _
                     ByVal caption As String, _
                     ByVal Expire_date As Date, _
                     ByVal Seq As Integer, _
                     ByVal Base_id As Integer, _
                     ByVal Create_date As Date, _
                     ByVal Create_user_id As Integer, _
                     ByVal Update_date As Date, _
                     ByVal Update_user_id As Integer, _
                     ByVal Data_state As FENDAZA.Common.Enums.DataState)

            Me.Option_id = Option_id
            Me.Item_id = Item_id
            Me.Caption = caption
            Me.Expire_date = Expire_date
            Me.Seq = Seq
            Me.Base_id = Base_id
            Me.Create_date = Create_date
            Me.Create_user_id = Create_user_id
            Me.Update_date = Update_date
            Me.Update_user_id = Update_user_id
            Me.Data_state = Data_state

        End Sub

        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
