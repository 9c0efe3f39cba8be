' Holds one Revolt1_user record: the same code, name, kbn, date and audit fields as Revolt1,
' preceded by a Revolt_user_id, on top of the inherited model class. Instances start empty, are
' copied from a Revolt1_userRow, or are filled from positional arguments, and only the empty path
' runs InitializeClass. In both filling constructors Revolt_user_id is assigned first and the
' remaining fields follow Revolt1's order, so the argument list is Revolt1's list with one Integer
' placed in front.
Namespace Business
    ' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
    ' force regeneration of this file, delete it.
    ' The following class inherits the base definition with all the basic code.
    ' You can add your business logic into this class below.

    Public Class Revolt1_user
        Inherits FENDAZA.Models.Revolt1_user


        ''' <summary>
        ''' The base constructor runs implicitly first; InitializeClass is called only from this
        ''' overload.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Copies each row property into the matching property; an exception from any row read
        ''' aborts construction, and InitializeClass is skipped.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Revolt1_userRow)
            Me.Revolt_user_id = row.Revolt_user_id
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
        ''' Every parameter has exactly the name of the property it fills. Because VB resolves the
        ''' bare name to the parameter, the Me. prefix on each left side is required to set the
        ''' property.
        ''' </summary>
        Public Sub New(ByVal Revolt_user_id As Integer, _
                     ByVal Henkou_kbn As String, _
                     ByVal Master_code1 As String, _
                     ByVal Master_name1 As String, _
                     ByVal Master_code2 As String, _
                     ByVal Master_name2 As String, _
                     ByVal Revolt_kbn As String, _
                     ByVal Special_case As String, _
                     ByVal Other1 As String, _
                     ByVal Henkou_date As String, _
                     ByVal Haishi_date As String, _
                     ByVal Start_date As Date, _
                     ByVal End_date As Date, _
                     ByVal Create_date As Date, _
                     ByVal Create_user_id As Integer, _
                     ByVal Update_date As Date, _
                     ByVal Update_user_id As Integer, _
                     ByVal Data_state As FENDAZA.Common.Enums.DataState)

            ' Revolt_user_id is stored as passed; this constructor neither generates nor checks
            ' it.
            Me.Revolt_user_id = Revolt_user_id
            Me.Henkou_kbn = Henkou_kbn
            Me.Master_code1 = Master_code1
            Me.Master_name1 = Master_name1
            Me.Master_code2 = Master_code2
            Me.Master_name2 = Master_name2
            Me.Revolt_kbn = Revolt_kbn
            Me.Special_case = Special_case
            Me.Other1 = Other1
            ' As in Revolt1, the two change and abolition dates arrive as Strings, while
            ' Start_date and End_date below are Dates.
            Me.Henkou_date = Henkou_date
            Me.Haishi_date = Haishi_date
            Me.Start_date = Start_date
            Me.End_date = End_date
            Me.Create_date = Create_date
            Me.Create_user_id = Create_user_id
            Me.Update_date = Update_date
            Me.Update_user_id = Update_user_id
            Me.Data_state = Data_state

        End Sub

        ''' <summary>
        ''' Empty hook that runs only for objects created through the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
