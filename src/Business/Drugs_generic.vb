Imports FENDAZA.Common.Enums

Namespace Business
''' <summary>
''' Business-layer type that adds constructors on top of the properties inherited from
''' Models.Drugs_generic. Every constructor funnels through the parameterless one, so
''' InitializeClass runs before any property is set.
''' </summary>
Public Class Drugs_generic
    Inherits Models.Drugs_generic

    Public Sub New()
        ' InitializeClass has an empty body, so a default-constructed object keeps whatever
        ' defaults the base model gives its properties.
        InitializeClass()
    End Sub

    'Create a new instance of Business.Drugs_generic from Models.Drugs_generic
    Public Sub New(ByVal drugs_generic_id As System.Int32 _
                 , ByVal yakkakizyun_code As System.String _
                 , ByVal ingredients_name As System.String _
                 , ByVal name As System.String _
                 , ByVal generic_kbn As System.String _
                 , ByVal henkou_date As System.String _
                 , ByVal keika_date As System.String _
                 , ByVal remark As System.String _
                 , ByVal start_date As System.DateTime _
                 , ByVal end_date As System.DateTime _
                 , ByVal base_id As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Calling Me.New() first makes initialization run before the assignments below, so these
        ' arguments would overwrite any default it set.
        Me.New()
        Me.Drugs_generic_id = drugs_generic_id
        Me.Yakkakizyun_code = yakkakizyun_code
        Me.Ingredients_name = ingredients_name
        Me.Name = name
        Me.Generic_kbn = generic_kbn
        Me.Henkou_date = henkou_date
        Me.Keika_date = keika_date
        Me.Remark = remark
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' Data_state is taken as given rather than derived, so the caller decides the new object's
        ' state value.
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies each column of the schema row into the matching property, covering the same sixteen
    ''' fields in the same order as the argument constructor.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Drugs_genericRow)
        Me.New()
        Me.Drugs_generic_id = row.Drugs_generic_id
        Me.Yakkakizyun_code = row.Yakkakizyun_code
        Me.Ingredients_name = row.Ingredients_name
        Me.Name = row.Name
        Me.Generic_kbn = row.Generic_kbn
        Me.Henkou_date = row.Henkou_date
        Me.Keika_date = row.Keika_date
        Me.Remark = row.Remark
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' This is reached from every constructor through the parameterless one; anything added here
    ''' runs before their property assignments.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
