' Builds a Short_code entity empty, from eleven explicit values, or from a Schema.Short_codeRow,
' and copies each value unchanged into the property of the same name on Models.Short_code.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' 短縮コードマスタBusiness Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Short_code
        Inherits Models.Short_code

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Yields base-class defaults only, because InitializeClass is empty.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal short_code_id As Integer _
                       , ByVal short_code As String _
                       , ByVal master_code As String _
                       , ByVal master_kind As String _
                       , ByVal division_code As String _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Every value is stored as passed, with no lookup of the referenced master.
            Me.Short_code_id = short_code_id
            ' Me.Short_code names the inherited property, while the bare short_code is the
            ' parameter, because Visual Basic ignores case. Short_code, Master_code, Master_kind
            ' and Division_code are adjacent Strings, so positional swaps compile.
            Me.Short_code = short_code
            Me.Master_code = master_code
            Me.Master_kind = master_kind
            Me.Division_code = division_code
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Short_codeRow)
            ' Reads the same eleven values from the row and does not call InitializeClass.
            Me.Short_code_id = row.Short_code_id
            Me.Short_code = row.Short_code
            Me.Master_code = row.Master_code
            Me.Master_kind = row.Master_kind
            Me.Division_code = row.Division_code
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Runs only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
