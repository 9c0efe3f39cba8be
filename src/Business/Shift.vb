' Builds a Shift entity either empty, from seventeen explicit values, or from a Schema.ShiftRow,
' and copies each value into the property of the same name on Models.Shift. Times, colours,
' ordering, expiry and unit ids are all stored as supplied. Nothing here compares start with end
' or checks that the colours are valid.
Namespace Business
    ''' <summary>
    ''' 診療時間帯マスタクラス
    ''' </summary>
    <Serializable()> _
    Public Class Shift
        Inherits Models.Shift

#Region " Constructors "
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Returns an object with the base-class defaults only.
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal shift_id As Integer, _
                       ByVal shift_name As String, _
                       ByVal short_name As String, _
                       ByVal start_time As String, _
                       ByVal end_time As String, _
                       ByVal back_color As Integer, _
                       ByVal fore_color As Integer, _
                       ByVal seq As Integer, _
                       ByVal expire_date As Date, _
                       ByVal accounting_unit_id As Integer, _
                       ByVal ex_base_id As Integer, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Common.Enums.DataState)

            ' Me. is needed because each parameter differs from its property only in case, which
            ' Visual Basic does not distinguish.
            Me.Shift_id = shift_id
            Me.Shift_name = shift_name
            Me.Short_name = short_name
            ' Start_time and End_time are Strings, so they are neither parsed as times nor checked
            ' for order; an end before the start is stored as it is.
            Me.Start_time = start_time
            Me.End_time = end_time
            ' Back_color and Fore_color are plain Integers, so swapping them compiles and inverts
            ' the two colours.
            Me.Back_color = back_color
            Me.Fore_color = fore_color
            Me.Seq = seq
            Me.Expire_date = expire_date
            ' Accounting_unit_id, Ex_base_id and Base_id are three adjacent Integers, so a
            ' misordered call compiles and stores one id in another's place.
            Me.Accounting_unit_id = accounting_unit_id
            Me.Ex_base_id = ex_base_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="row">診療時間帯マスタの行データ</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal row As Schema.ShiftRow)
            ' Fills the same seventeen properties from the row, in identical order, without
            ' calling InitializeClass.
            Me.Shift_id = row.Shift_id
            Me.Shift_name = row.Shift_name
            Me.Short_name = row.Short_name
            Me.Start_time = row.Start_time
            Me.End_time = row.End_time
            Me.Back_color = row.Back_color
            Me.Fore_color = row.Fore_color
            Me.Seq = row.Seq
            Me.Expire_date = row.Expire_date
            Me.Accounting_unit_id = row.Accounting_unit_id
            Me.Ex_base_id = row.Ex_base_id
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' クラス初期設定
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub InitializeClass()
        End Sub
#End Region

    End Class
End Namespace
