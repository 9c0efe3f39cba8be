Namespace Business
''' <summary>
''' One referral type. Point_rate_source and Point_rate_destination are Decimal, so fractional rates
''' such as 0.5 are kept exactly.
''' </summary>
Public Class Introduce_kbn
    Inherits  FENDAZA.Models.Introduce_kbn

    ''' <summary>
    ''' The parameterless constructor sets no property itself and only calls InitializeClass, so
    ''' every value stays as the inherited class leaves it.
    ''' </summary>
    Public Sub New()
      Call Me.InitializeClass()
    End Sub


    ''' <summary>
    ''' Expire_date is a single DateTime copied as given. Seq has no uniqueness check.
    ''' </summary>
    Public Sub New( _
        ByVal introduce_kbn_id As global.System.Int32,  _
        ByVal introduce_kbn_name As global.System.String,  _
        ByVal point_rate_source As global.System.Decimal,  _
        ByVal point_rate_destination As global.System.Decimal,  _
        ByVal seq As global.System.Int32,  _
        ByVal expire_date As global.System.DateTime,  _
        ByVal base_id As global.System.Int32,  _
        ByVal create_date As global.System.DateTime,  _
        ByVal create_user_id As global.System.Int32,  _
        ByVal update_date As global.System.DateTime,  _
        ByVal update_user_id As global.System.Int32,  _
        ByVal data_state As Global.FENDAZA.Common.Enums.DataState)
        ' The caller's twelve values are stored one-to-one through inherited properties. This
        ' constructor checks nothing itself, so the caller also supplies Data_state.
        Me.Introduce_kbn_id = introduce_kbn_id
        Me.Introduce_kbn_name = introduce_kbn_name
        Me.Point_rate_source = point_rate_source
        Me.Point_rate_destination = point_rate_destination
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
    ''' The schema row is copied column by column into the same twelve properties. If row is
    ''' Nothing, the read on the next line throws a NullReferenceException.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Introduce_kbnRow)
        Me.Introduce_kbn_id = row.Introduce_kbn_id
        Me.Introduce_kbn_name = row.Introduce_kbn_name
        Me.Point_rate_source = row.Point_rate_source
        Me.Point_rate_destination = row.Point_rate_destination
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        ' Data_state comes from the row too, so the object keeps the row's state instead of being
        ' given a fresh one.
        Me.Data_state = row.Data_state
    End Sub


    ''' <summary>
    ''' Only the parameterless constructor calls this method. Code placed here will not run for
    ''' objects built from values or from a row.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
