' Business-layer form of the Staff_job model, built empty, from twenty-one explicit values, or
' from a Schema Staff_jobRow, with every value copied one to one. Ten numbered display flags are
' carried as separate Boolean properties rather than a collection, so an eleventh would need a new
' property and changes to both filling constructors. ToString yields the job name.
Namespace Business

    Public Class Staff_job

#Region " Declarations "
        Inherits FENDAZA.Models.Staff_job

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Produces an object with base defaults only; InitializeClass is empty.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Assigns each argument to its like-named property; flag n goes to Display_flag n, for
        ''' example display_flag3 to Display_flag3, so argument order must match the numbering.
        ''' </summary>
        Public Sub New( _
           ByVal staff_job_id As Integer, _
           ByVal staff_job_name As String, _
           ByVal short_name As String, _
           ByVal display_flag1 As Boolean, _
           ByVal display_flag2 As Boolean, _
           ByVal display_flag3 As Boolean, _
           ByVal display_flag4 As Boolean, _
           ByVal display_flag5 As Boolean, _
           ByVal display_flag6 As Boolean, _
           ByVal display_flag7 As Boolean, _
           ByVal display_flag8 As Boolean, _
           ByVal display_flag9 As Boolean, _
           ByVal display_flag10 As Boolean, _
           ByVal seq As Integer, _
           ByVal expire_date As DateTime, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Staff_job_id = staff_job_id
           Me.Staff_job_name = staff_job_name
           Me.Short_name = short_name
           ' All ten flags share the Boolean type, so two swapped positional arguments still
           ' compile and go unnoticed.
           Me.Display_flag1 = display_flag1
           Me.Display_flag2 = display_flag2
           Me.Display_flag3 = display_flag3
           Me.Display_flag4 = display_flag4
           Me.Display_flag5 = display_flag5
           Me.Display_flag6 = display_flag6
           Me.Display_flag7 = display_flag7
           Me.Display_flag8 = display_flag8
           Me.Display_flag9 = display_flag9
           Me.Display_flag10 = display_flag10
           Me.Seq = seq
           Me.Expire_date = expire_date
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Reads the same twenty-one columns from the row in the same order; a Nothing row fails at
        ''' the first read, and InitializeClass is not called.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Staff_jobRow)

           Me.Staff_job_id = row.Staff_job_id
           Me.Staff_job_name = row.Staff_job_name
           Me.Short_name = row.Short_name
           Me.Display_flag1 = row.Display_flag1
           Me.Display_flag2 = row.Display_flag2
           Me.Display_flag3 = row.Display_flag3
           Me.Display_flag4 = row.Display_flag4
           Me.Display_flag5 = row.Display_flag5
           Me.Display_flag6 = row.Display_flag6
           Me.Display_flag7 = row.Display_flag7
           Me.Display_flag8 = row.Display_flag8
           Me.Display_flag9 = row.Display_flag9
           Me.Display_flag10 = row.Display_flag10
           Me.Seq = row.Seq
           Me.Expire_date = row.Expire_date
           Me.Base_id = row.Base_id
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
        ''' <summary>
        ''' Returns the inherited Staff_job_name unchanged, so the object shows as its job name
        ''' wherever it is turned into text; a Nothing name stays Nothing.
        ''' </summary>
        Public Overrides Function ToString() As String
           Return MyBase.Staff_job_name
        End Function
#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
