Imports FENDAZA.Business
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Managers
    ''' <summary>
    ''' Room コントロール用のアクセサです
    ''' </summary>
    Public NotInheritable Class RoomManager

        ''' <summary>
        ''' IDを元にRoom1件を取得します
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByID(ByVal id As Integer) As Room
            ' A Room is built from the Gpcode record with the same id. Gpcode_id and Gpcode_name
            ' become ID and Name, and Base_id, the audit dates, the user ids and Data_state are
            ' copied across unchanged.
            Dim dataObj As Gpcode = GpcodeManager.GetByPrimaryKey(id)
            Dim bizObj As New Room()
            bizObj.ID = dataObj.Gpcode_id
            bizObj.Name = dataObj.Gpcode_name
            bizObj.Base_id = dataObj.Base_id

            bizObj.Create_date = dataObj.Create_date
            bizObj.Create_user_id = dataObj.Create_user_id
            bizObj.Update_date = dataObj.Update_date
            bizObj.Update_user_id = dataObj.Update_user_id
            bizObj.Data_state = dataObj.Data_state
            Return bizObj
        End Function

    End Class

End Namespace
