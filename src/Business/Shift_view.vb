' Builds a Shift_view entity empty, from four values, or from a Schema.Shift_viewRow, and copies
' Data_id, Shift_id, Start_date and End_date into Models.Shift_view. There are no audit fields or
' Data_state.
Namespace Business
    ''' <summary>
    ''' 診療時間帯viewクラス（変更履歴）
    ''' </summary>
    <Serializable()> _
    Public Class Shift_view
        Inherits Models.Shift_view

#Region " Constructors "
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Leaves the four properties at the base defaults.
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal data_id As Integer, _
                       ByVal shift_id As Integer, _
                       ByVal start_date As Date, _
                       ByVal end_date As Date)

            ' The two ids are adjacent Integers, and the two dates adjacent Dates, so swaps
            ' compile. End_date is not checked against Start_date.
            Me.Data_id = data_id
            Me.Shift_id = shift_id
            Me.Start_date = start_date
            Me.End_date = end_date
        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="row">診療時間帯viewの行データ</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal row As Schema.Shift_viewRow)

            ' Copies the row's four values in the same order and skips InitializeClass.
            Me.Data_id = row.Data_id
            Me.Shift_id = row.Shift_id
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date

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
