' Business-layer Supporting_master carries a Master_code and Master_name with a Henkou_kbn, three
' Inclusive unit and group pairs, a set of Revolt fields, four Other fields and both text and
' DateTime dates. It is built empty, from thirty-four explicit values, or from a Schema
' Supporting_masterRow, each copying values one to one. Unlike the other classes in this folder
' that take audit fields, it has no Base_id.
Namespace Business

    Public Class Supporting_master

#Region " Declarations "
        Inherits FENDAZA.Models.Supporting_master

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Leaves all thirty-four properties at base defaults.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Most arguments are String; the only Integer ones are inclusive_unit1 to 3, revolt_other3
        ''' and revolt_other5, and the only DateTime ones are start_date, end_date and the two audit
        ''' dates.
        ''' </summary>
        Public Sub New( _
           ByVal henkou_kbn As String, _
           ByVal master_code As String, _
           ByVal master_name As String, _
           ByVal inclusive_unit1 As Integer, _
           ByVal inclusive_group1 As String, _
           ByVal inclusive_unit2 As Integer, _
           ByVal inclusive_group2 As String, _
           ByVal inclusive_unit3 As Integer, _
           ByVal inclusive_group3 As String, _
           ByVal revolt_oneday As String, _
           ByVal revolt_month As String, _
           ByVal revolt_synchro As String, _
           ByVal revolt_week As String, _
           ByVal revolt_other1 As String, _
           ByVal revolt_other2 As String, _
           ByVal revolt_other3 As Integer, _
           ByVal revolt_other4 As String, _
           ByVal revolt_other5 As Integer, _
           ByVal revolt_other6 As String, _
           ByVal hosp As String, _
           ByVal calculate_limit As String, _
           ByVal other1 As String, _
           ByVal other2 As String, _
           ByVal other3 As String, _
           ByVal other4 As String, _
           ByVal henkou_date As String, _
           ByVal haishi_date As String, _
           ByVal start_date As DateTime, _
           ByVal end_date As DateTime, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Henkou_kbn = henkou_kbn
           Me.Master_code = master_code
           Me.Master_name = master_name
           ' Unit and group are set in pairs, unit1 with group1 and so on; nothing enforces that a
           ' group has a unit or the reverse.
           Me.Inclusive_unit1 = inclusive_unit1
           Me.Inclusive_group1 = inclusive_group1
           Me.Inclusive_unit2 = inclusive_unit2
           Me.Inclusive_group2 = inclusive_group2
           Me.Inclusive_unit3 = inclusive_unit3
           Me.Inclusive_group3 = inclusive_group3
           Me.Revolt_oneday = revolt_oneday
           Me.Revolt_month = revolt_month
           Me.Revolt_synchro = revolt_synchro
           Me.Revolt_week = revolt_week
           Me.Revolt_other1 = revolt_other1
           Me.Revolt_other2 = revolt_other2
           Me.Revolt_other3 = revolt_other3
           Me.Revolt_other4 = revolt_other4
           Me.Revolt_other5 = revolt_other5
           Me.Revolt_other6 = revolt_other6
           Me.Hosp = hosp
           Me.Calculate_limit = calculate_limit
           Me.Other1 = other1
           Me.Other2 = other2
           Me.Other3 = other3
           Me.Other4 = other4
           ' Henkou_date and Haishi_date are stored as unparsed text, while Start_date and
           ' End_date below are DateTime; nothing keeps the two pairs consistent or checks that
           ' Start_date precedes End_date.
           Me.Henkou_date = henkou_date
           Me.Haishi_date = haishi_date
           Me.Start_date = start_date
           Me.End_date = end_date
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Copies the same thirty-four columns from the row in the same order; a Nothing row fails
        ''' on the first read, and InitializeClass is not called.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Supporting_masterRow)

           Me.Henkou_kbn = row.Henkou_kbn
           Me.Master_code = row.Master_code
           Me.Master_name = row.Master_name
           Me.Inclusive_unit1 = row.Inclusive_unit1
           Me.Inclusive_group1 = row.Inclusive_group1
           Me.Inclusive_unit2 = row.Inclusive_unit2
           Me.Inclusive_group2 = row.Inclusive_group2
           Me.Inclusive_unit3 = row.Inclusive_unit3
           Me.Inclusive_group3 = row.Inclusive_group3
           ' The Revolt columns land in properties of mixed type, text for most and Integer for
           ' Revolt_other3 and Revolt_other5.
           Me.Revolt_oneday = row.Revolt_oneday
           Me.Revolt_month = row.Revolt_month
           Me.Revolt_synchro = row.Revolt_synchro
           Me.Revolt_week = row.Revolt_week
           Me.Revolt_other1 = row.Revolt_other1
           Me.Revolt_other2 = row.Revolt_other2
           Me.Revolt_other3 = row.Revolt_other3
           Me.Revolt_other4 = row.Revolt_other4
           Me.Revolt_other5 = row.Revolt_other5
           Me.Revolt_other6 = row.Revolt_other6
           Me.Hosp = row.Hosp
           Me.Calculate_limit = row.Calculate_limit
           Me.Other1 = row.Other1
           Me.Other2 = row.Other2
           Me.Other3 = row.Other3
           Me.Other4 = row.Other4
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


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
