' Builds an entry of the Wrdtbl_j1_123 table on top of the inherited model of that name. It can be
' built empty, from eleven arguments, or from the matching Schema row. The entry carries three
' code parts, a separate Wrd_wrd_code and a name. Only the empty constructor runs InitializeClass,
' and the other two set the same members in the same order.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' The inherited model holds the storage, and this class adds the construction paths.
    ''' </summary>
    Public Class Wrdtbl_j1_123
        Inherits FENDAZA.Models.Wrdtbl_j1_123

        '------------------------------------------------------------------------------------
        '
        '                       Wrdtbl_j1_123 Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' No statements run in InitializeClass, so the entry keeps the model's defaults.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal wrd_wrd_code1 As String, _
            ByVal wrd_wrd_code2 As String, _
            ByVal wrd_wrd_code3 As String, _
            ByVal wrd_wrd_code As String, _
            ByVal wrd_name As String, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

            ' Me. is needed on each line, because the parameters shadow the members whose names
            ' they repeat.
            Me.Wrd_wrd_code1 = wrd_wrd_code1
            Me.Wrd_wrd_code2 = wrd_wrd_code2
            Me.Wrd_wrd_code3 = wrd_wrd_code3
            ' Wrd_wrd_code is taken as passed, not built from the three parts. Parts "A", "B" and
            ' "C" with a code of "X" are all stored exactly so.
            Me.Wrd_wrd_code = wrd_wrd_code
            Me.Wrd_name = wrd_name
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Wrdtbl_j1_123Row)
            ' Columns are copied unchanged, and an accessor exception stops construction.
            Me.Wrd_wrd_code1 = row.Wrd_wrd_code1
            Me.Wrd_wrd_code2 = row.Wrd_wrd_code2
            Me.Wrd_wrd_code3 = row.Wrd_wrd_code3
            Me.Wrd_wrd_code = row.Wrd_wrd_code
            Me.Wrd_name = row.Wrd_name
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Wrdtbl_j1_123 Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Wrdtbl_j1_123 Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
