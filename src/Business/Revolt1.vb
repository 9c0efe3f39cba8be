' Holds one Revolt1 record: change and master codes and names, a kbn string, special-case and
' other text, two date strings, a start and end Date, and audit fields, on top of the inherited
' model class. It can start empty, be filled from positional arguments, or be copied from a
' Revolt1Row; only the empty path calls InitializeClass. Unlike the reservation classes shown, it
' carries no Base_id.
Namespace Business
    ' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
    ' force regeneration of this file, delete it.
    ' The following class inherits the base definition with all the basic code.
    ' You can add your business logic into this class below.

    Public Class Revolt1
        Inherits FENDAZA.Models.Revolt1


        ''' <summary>
        ''' The base constructor runs implicitly, then InitializeClass; neither filling constructor
        ''' calls that hook.
        ''' </summary>
        Public Sub New()
            Call Me.InitializeClass()
        End Sub

        ''' <summary>
        ''' Assigns each argument unchanged. Most leading parameters are Strings, so a caller that
        ''' swaps two of them, for example the code and name pairs, still compiles and stores them
        ''' in the wrong properties.
        ''' </summary>
        Public Sub New(ByVal henkou_kbn As String, ByVal master_code1 As String, ByVal master_name1 As String, ByVal master_code2 As String, ByVal master_name2 As String, ByVal revolt_kbn As String, ByVal special_case As String, ByVal other1 As String, ByVal henkou_date As String, ByVal haishi_date As String, ByVal start_date As Date, ByVal end_date As Date, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
            Me.Henkou_kbn = henkou_kbn
            Me.Master_code1 = master_code1
            Me.Master_name1 = master_name1
            Me.Master_code2 = master_code2
            Me.Master_name2 = master_name2
            Me.Revolt_kbn = revolt_kbn
            Me.Special_case = special_case
            Me.Other1 = other1
            ' Henkou_date and Haishi_date are Strings, while Start_date and End_date are Dates;
            ' any parsing or comparison of the string dates is left to other code.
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
        ''' Copies the same properties as the argument constructor, in the same order; if a row read
        ''' throws, no object is produced.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Revolt1Row)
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
        ''' Empty hook run only for objects built through the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
