Namespace Managers

    ''' <summary>
    ''' Data access for the treatment_user table, which Cache.Treatment_users lists.
    ''' </summary>
    Public NotInheritable Class Treatment_userManager

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Treatment_user)
            ' Excludes only rows whose data_state equals Deleted as formatted by
            ' Utility.ToSqlValue. Every other value is returned, including values with no enum
            ' name.
            Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Treatment_user)

            Dim builder As New System.Text.StringBuilder
            ' There is no ORDER BY, so the list follows whatever row order the database returns.
            builder.Append("SELECT * FROM treatment_user")
            ' whereSQL is appended verbatim after WHERE, so it must be complete SQL with its own
            ' quoting. An empty string selects every row, deleted ones included, and Nothing fails
            ' on .Length.
            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            Dim dtb As DataTable = Common.DataHandler.GetDataTable(builder.ToString())
            Dim lst As New List(Of FENDAZA.Business.Treatment_user)

            For Each dr As DataRow In dtb.Rows
                Dim biz As New FENDAZA.Business.Treatment_user()
                ' A DataRow looks columns up by name and falls back to a case-insensitive match,
                ' so these mixed-case names find lower-case PostgreSQL columns. A column absent
                ' from the result throws ArgumentException.
                biz.Treatment_user_id = Common.Utility.NullToZero(dr("Treatment_user_id"))
                biz.Treatment_user_name = Common.Utility.NullToString(dr("Treatment_user_name"))
                biz.Treatment_unit_code = Common.Utility.NullToString(dr("Treatment_unit_code"))
                biz.Seq = Common.Utility.NullToZero(dr("Seq"))
                biz.Expire_date = Common.Utility.NullToDate(dr("Expire_date"))
                biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                ' CType onto the enum keeps any integer, even one matching no named DataState
                ' member.
                biz.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)
                lst.Add(biz)
            Next

            Return lst

        End Function

    End Class
End Namespace
