Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common

Namespace Managers

    ''' <summary>
    ''' Data access for the treatment_user table, which Cache.Treatment_users lists.
    ''' </summary>
    Public NotInheritable Class Treatment_userManager

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Treatment_user)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Treatment_user)

            Dim builder As StringBuilder = New StringBuilder
            builder.Append("SELECT * FROM treatment_user")
            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            Dim dtb As DataTable = DataHandler.GetDataTable(builder.ToString())
            Dim lst As New List(Of FENDAZA.Business.Treatment_user)

            For Each dr As DataRow In dtb.Rows
                Dim biz As New FENDAZA.Business.Treatment_user()
                biz.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
                biz.Treatment_user_name = Utility.NullToString(dr("Treatment_user_name"))
                biz.Treatment_unit_code = Utility.NullToString(dr("Treatment_unit_code"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
                lst.Add(biz)
            Next

            Return lst

        End Function

    End Class
End Namespace
