' Builds a serializable master update control record: an UpdateMasterKbn value, a file name, a
' start date, an update flag and a henkou_kbn code. It has audit fields and Data_state but no
' Base_id. It can start empty, from eleven arguments, or from a typed schema row.
Namespace Business
''' <summary>
''' XmlSerializer needs a public parameterless constructor, which the New() below provides. The
''' attribute places the serialized root element in the namespace it names.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlRoot(Namespace:="http://FENDAZA.Business")> _
Public Class Master_update_control
    Inherits FENDAZA.Models.Master_update_control

    ''' <summary>
    ''' Declared before the parameterless constructor but independent of it. Like the row path, this
    ''' path never calls InitializeClass.
    ''' </summary>
    Public Sub New(ByVal master_update_control_id As Integer, ByVal update_master_kbn As FENDAZA.Common.EnumsReceipt.UpdateMasterKbn, ByVal file_name As String, ByVal start_date As Date, ByVal update_flag As Boolean, ByVal henkou_kbn As String, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Master_update_control_id = master_update_control_id
        Me.Update_master_kbn = update_master_kbn
        Me.File_name = file_name
        Me.Start_date = start_date
        Me.Update_flag = update_flag
        Me.Henkou_kbn = henkou_kbn
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' With no explicit MyBase.New(), VB still calls the base parameterless constructor. The
    ''' lowercase Fendaza namespace resolves to FENDAZA because VB names are case-insensitive.
    ''' </summary>
    Public Sub New(ByVal row As Fendaza.Schema.Master_update_controlRow)

        ' Values are copied in the same order as in the eleven-argument constructor, so both
        ' filled paths produce identical objects for identical data.
        Me.Master_update_control_id = row.Master_update_control_id
        Me.Update_master_kbn = row.Update_master_kbn
        Me.File_name = row.File_name
        Me.Start_date = row.Start_date
        Me.Update_flag = row.Update_flag
        Me.Henkou_kbn = row.Henkou_kbn
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state

    End Sub

    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
