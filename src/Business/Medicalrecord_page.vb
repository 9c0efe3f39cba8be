' Holds one page entry of a medical record, linking a page number to an object and a thumbnail id.
' Its members are inherited from FENDAZA.Models.Medicalrecord_page and are set by whichever of the
' three constructors is used.
Option Explicit On
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Utils
Imports FENDAZA.Schema

Namespace Business

    ''' <summary>
    ''' Business Logic for 診療録毎の複数ページオブジェクト
    ''' </summary>
    Public Class Medicalrecord_page
        Inherits FENDAZA.Models.Medicalrecord_page

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        Sub New()

            ' Runs the empty InitializeClass; the parameter and row constructors skip it.
            InitializeClass()

        End Sub

        ''' <summary>
        ''' Parameter constructor
        ''' </summary>
        Sub New(
                ByVal medicalrecord_page_id As Integer _
                , ByVal medicalrecord_id As Integer _
                , ByVal page As Integer _
                , ByVal object_id As Integer _
                , ByVal thumbnail_id As Integer _
                , ByVal base_id As Integer _
                , ByVal create_date As Date _
                , ByVal create_user_id As Integer _
                , ByVal update_date As Date _
                , ByVal update_user_id As Integer _
                , ByVal data_state As FENDAZA.Common.Enums.DataState _
                )

            ' Me. selects the inherited member that the same-named parameter would otherwise
            ' shadow.
            Me.Medicalrecord_page_id = medicalrecord_page_id
            Me.Medicalrecord_id = medicalrecord_id
            ' Page is stored as given, with no check that it is positive or unique within one
            ' Medicalrecord_id, so two objects can hold the same page.
            Me.Page = page
            Me.Object_id = object_id
            Me.Thumbnail_id = thumbnail_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Row constructor
        ''' </summary>
        Sub New(ByVal row As Medicalrecord_pageRow)

            ' Reads each value from row in parameter order; a row of Nothing fails here.
            Me.Medicalrecord_page_id = row.Medicalrecord_page_id
            Me.Medicalrecord_id = row.Medicalrecord_id
            Me.Page = row.Page
            Me.Object_id = row.Object_id
            Me.Thumbnail_id = row.Thumbnail_id
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

        End Sub

        ''' <summary>
        ''' Initialize the class when loading it
        ''' </summary>
        Private Sub InitializeClass()

        End Sub

    End Class


End Namespace
