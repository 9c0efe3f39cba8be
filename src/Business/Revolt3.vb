' Builds a Revolt3 entity with the same seventeen members as Revolt2: empty, from explicit values,
' or from a Schema.Revolt3Row. Every value passes straight into the property of the same name on
' Models.Revolt3, with no validation, conversion or defaults. Only the parameterless path goes
' through InitializeClass.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' 累計年間その他(内服)Business Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Revolt3
        Inherits Models.Revolt3

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Returns an object that carries only the defaults Models.Revolt3 provides.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal henkou_kbn As String _
                       , ByVal master_code1 As String _
                       , ByVal master_name1 As String _
                       , ByVal master_code2 As String _
                       , ByVal master_name2 As String _
                       , ByVal revolt_kbn As String _
                       , ByVal special_case As String _
                       , ByVal other1 As String _
                       , ByVal henkou_date As String _
                       , ByVal haishi_date As String _
                       , ByVal start_date As Date _
                       , ByVal end_date As Date _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Me. separates each property from the parameter with the same spelling, which Visual
            ' Basic treats as the same name regardless of case.
            Me.Henkou_kbn = henkou_kbn
            Me.Master_code1 = master_code1
            Me.Master_name1 = master_name1
            Me.Master_code2 = master_code2
            ' The four code and name arguments are all Strings, so a positional mix-up, such as a
            ' name passed where a code belongs, compiles and is stored silently.
            Me.Master_name2 = master_name2
            Me.Revolt_kbn = revolt_kbn
            Me.Special_case = special_case
            Me.Other1 = other1
            Me.Henkou_date = henkou_date
            Me.Haishi_date = haishi_date
            Me.Start_date = start_date
            ' A Date passed as Nothing becomes Date.MinValue. An End_date earlier than Start_date
            ' is kept as it is, because no ordering rule is enforced.
            Me.End_date = end_date
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Revolt3Row)
            ' Maps each row column to its property, in the same order as above, and treats empty
            ' columns no differently.
            Me.Henkou_kbn = row.Henkou_kbn
            Me.Master_code1 = row.Master_code1
            Me.Master_name1 = row.Master_name1
            Me.Master_code2 = row.Master_code2
            Me.Master_name2 = row.Master_name2
            Me.Revolt_kbn = row.Revolt_kbn
            Me.Special_case = row.Special_case
            Me.Other1 = row.Other1
            Me.Henkou_date = row.Henkou_date
            Me.Haishi_date = row.Haishi_date
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Runs for the parameterless constructor only.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region


    End Class
End Namespace
