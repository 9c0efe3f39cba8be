' Builds a Schemamst entity empty, from twelve explicit values, or from a Schema.SchemamstRow, and
' copies each value into the property of the same name on Models.Schemamst. The ids and tag
' references are stored without any check that they point at existing records.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' スキーママスタBusiness Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Schemamst
        Inherits Models.Schemamst

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Leaves all properties at the base defaults, because InitializeClass does nothing.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal schema_id As Integer _
                       , ByVal thumbnail_id As Integer _
                       , ByVal tag As String _
                       , ByVal label As String _
                       , ByVal schema_tag_id As Integer _
                       , ByVal extra_path As String _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Schema_id and Thumbnail_id are adjacent Integers, and Tag and Label are adjacent
            ' Strings, so swapped positional arguments compile and land in the wrong properties.
            Me.Schema_id = schema_id
            Me.Thumbnail_id = thumbnail_id
            Me.Tag = tag
            Me.Label = label
            Me.Schema_tag_id = schema_tag_id
            ' Extra_path is stored as plain text, and nothing here checks its form or whether it
            ' exists.
            Me.Extra_path = extra_path
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.SchemamstRow)
            ' Copies the row's twelve values in the order used above and skips InitializeClass.
            Me.Schema_id = row.Schema_id
            Me.Thumbnail_id = row.Thumbnail_id
            Me.Tag = row.Tag
            Me.Label = row.Label
            Me.Schema_tag_id = row.Schema_tag_id
            Me.Extra_path = row.Extra_path
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Reached only through the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
