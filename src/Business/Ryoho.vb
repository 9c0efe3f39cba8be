' Builds a Ryoho entity empty, from eight explicit values, or from a Schema.RyohoRow, and places
' each value unchanged in the matching property inherited from Models.Ryoho.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' 治療方針マスタBusiness Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Ryoho
        Inherits Models.Ryoho

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Yields the base-class defaults only, because InitializeClass is empty.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal ryoho_code As String _
                       , ByVal ryoho_mei As String _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Ryoho_code and Ryoho_mei are both Strings, so reversing them in a positional call
            ' compiles and stores the code as the name. Me. is needed because parameters differ
            ' from properties only in case.
            Me.Ryoho_code = ryoho_code
            Me.Ryoho_mei = ryoho_mei
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.RyohoRow)
            ' Copies the row's eight values in the same order and does not call InitializeClass.
            Me.Ryoho_code = row.Ryoho_code
            Me.Ryoho_mei = row.Ryoho_mei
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
