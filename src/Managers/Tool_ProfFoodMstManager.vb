Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models

Namespace Managers

    ''' <summary>
	''' Provides methods that query and save to the [Tool_ProfFoodMst] table.
    ''' </summary>
    Public NotInheritable Class Tool_ProfFoodMstManager

#Region " Primary Key Methods "

#End Region

#Region " Get Methods "

        ''' <summary>
        ''' Gets a collection of Tool_ProfFoodMst objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Tool_ProfFoodMst)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Gets a collection of Tool_ProfFoodMst objects by a specified WHERE clause.
        ''' </summary>
        ''' <param name="whereSQL">A string representing a WHERE clause in SQL (Microsoft SQL Server) syntax.</param>
        ''' <returns>A collection object.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Tool_ProfFoodMst)
            Dim sql As New StringBuilder
            Dim dt As DataTable
            Dim list As List(Of FENDAZA.Business.Tool_ProfFoodMst)

            sql.Append("SELECT * FROM Tool_ProfFoodMst")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            dt = DataHandler.GetDataTable(sql.ToString())
            list = New List(Of FENDAZA.Business.Tool_ProfFoodMst)

            For Each row As DataRow In dt.Rows
                Dim biz As New FENDAZA.Business.Tool_ProfFoodMst

                biz.CODE = Utility.NullToString(row("CODE"))
                biz.A_NAME = Utility.NullToString(row("A_NAME"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

                list.Add(biz)
            Next

            Return list
        End Function

        ''' <summary>
        ''' Gets a collection of Tool_ProfFoodMstRow objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Tool_ProfFoodMstTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Gets a collection of Tool_ProfFoodMstRow objects by a specified WHERE clause.
        ''' </summary>
        ''' <param name="whereSQL">A string representing a WHERE clause in SQL (Microsoft SQL Server) syntax.</param>
        ''' <returns>A collection object.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Tool_ProfFoodMstTable
            Dim sql As New StringBuilder
            Dim dt As DataTable
            Dim table As Tool_ProfFoodMstTable

            sql.Append("SELECT * FROM Tool_ProfFoodMst")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            dt = DataHandler.GetDataTable(sql.ToString())
            table = New Tool_ProfFoodMstTable

            For Each dr As DataRow In dt.Rows
                Dim row As Tool_ProfFoodMstRow = table.NewTool_ProfFoodMstRow()

                row.CODE = Utility.NullToString(dr("CODE"))
                row.A_NAME = Utility.NullToString(dr("A_NAME"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

                table.AddTool_ProfFoodMstRow(row)
            Next

            Return table
        End Function

#End Region

#Region " Insert Methods "

        ''' <summary>
        ''' Creates a new record in the [Tool_ProfFoodMst] table.
        ''' </summary>
        ''' <param name="biz">The Tool_ProfFoodMst to save to the database.</param>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Tool_ProfFoodMst)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder

            sql.Append("INSERT INTO Tool_ProfFoodMst (")

            sql.Append("CODE")
            sql.Append(",A_NAME")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")

            sql.Append(")")
            sql.Append(" VALUES (")

            sql.Append(Utility.ToSqlValue(biz.CODE))
            sql.Append(", " & Utility.ToSqlValue(biz.A_NAME))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))

            sql.Append(")")

            DataHandler.Insert(sql.ToString())
        End Sub

#End Region

#Region " Update Methods "

        ''' <summary>
        ''' Saves changes to a row of [Tool_ProfFoodMst] table.
        ''' </summary>
        ''' <param name="biz">The Tool_ProfFoodMst to save to the database.</param>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Tool_ProfFoodMst)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder

            sql.Append("UPDATE Tool_ProfFoodMst SET ")

            sql.AppendLine(String.Format("CODE = {0}", Utility.ToSqlValue(biz.CODE)))
            sql.AppendLine(String.Format(", A_NAME = {0}", Utility.ToSqlValue(biz.A_NAME)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            sql.AppendLine(String.Format(" WHERE CODE = {0}", Utility.ToSqlValue(biz.CODE)))

            DataHandler.Update(sql.ToString())
        End Sub

#End Region

#Region " Delete Methods "

        ''' <summary>
        ''' Deletes a row from the [Tool_ProfFoodMst] table.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete()
            Dim sql As New StringBuilder

            sql.Append("DELETE FROM Tool_ProfFoodMst")

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Deletes one or more rows from the [Tool_ProfFoodMst] table by a specified WHERE clause.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder

            sql.Append("DELETE FROM Tool_ProfFoodMst")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())
        End Sub

#End Region

#Region " Utility Methods "

        ''' <summary>
        ''' Returns the total number of records from the [Tool_ProfFoodMst] table.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Returns the total number of records from the [Tool_ProfFoodMst] table.
        ''' </summary>
        ''' <param name="whereSQL">A string representing a WHERE clause in SQL (Microsoft SQL Server) syntax.</param>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder

            sql.Append("SELECT COUNT(*) FROM Tool_ProfFoodMst ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

#End Region

    End Class

End Namespace
