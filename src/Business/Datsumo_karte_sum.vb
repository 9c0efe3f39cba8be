' Business-layer form of the 脱毛カルテ概要 record, with its properties inherited from
' FENDAZA.Models.Datsumo_karte_sum and nothing added beyond construction. An instance is built
' empty, from 23 explicit values, or by copying a Datsumo_karte_sumRow. The last two set the same
' 23 properties in the same order and must be kept in step whenever the model gains or loses a
' field. Only the empty constructor runs InitializeClass.
Imports System

Imports FENDAZA.Common.Format
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Business

    ''' <summary>
    ''' 脱毛カルテ概要 (bin_datsumo_karte_sum) データオブジェクトクラス
    ''' </summary>
    Public Class Datsumo_karte_sum
        Inherits FENDAZA.Models.Datsumo_karte_sum

#Region " constructor "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' The only caller of InitializeClass, so defaults added there reach just this path.
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Ke_hutosa_* and Ke_mitsudo_* are taken in order 5 down to 1. Because they are all
        ''' Strings, a caller passing them as 1 to 5 would reverse them silently with no compile
        ''' error. Values are stored unchecked.
        ''' </summary>
        Public Sub New(ByVal datsumo_karte_sum_id As Integer, ByVal patient_no As Integer, ByVal bui As Integer, ByVal hihu_shikkan As String, ByVal hihu_shikkan_memo As String, ByVal hihu_ijo As String, ByVal hihu_ijo_memo As String, ByVal ke_hutosa_5 As String, ByVal ke_hutosa_4 As String, ByVal ke_hutosa_3 As String, ByVal ke_hutosa_2 As String, ByVal ke_hutosa_1 As String, ByVal ke_mitsudo_5 As String, ByVal ke_mitsudo_4 As String, ByVal ke_mitsudo_3 As String, ByVal ke_mitsudo_2 As String, ByVal ke_mitsudo_1 As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
            Me.Datsumo_karte_sum_id = datsumo_karte_sum_id
            Me.Patient_no = patient_no
            Me.Bui = bui
            Me.Hihu_shikkan = hihu_shikkan
            Me.Hihu_shikkan_memo = hihu_shikkan_memo
            Me.Hihu_ijo = hihu_ijo
            Me.Hihu_ijo_memo = hihu_ijo_memo
            Me.Ke_hutosa_5 = ke_hutosa_5
            Me.Ke_hutosa_4 = ke_hutosa_4
            Me.Ke_hutosa_3 = ke_hutosa_3
            Me.Ke_hutosa_2 = ke_hutosa_2
            Me.Ke_hutosa_1 = ke_hutosa_1
            Me.Ke_mitsudo_5 = ke_mitsudo_5
            Me.Ke_mitsudo_4 = ke_mitsudo_4
            Me.Ke_mitsudo_3 = ke_mitsudo_3
            Me.Ke_mitsudo_2 = ke_mitsudo_2
            Me.Ke_mitsudo_1 = ke_mitsudo_1
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Copies every property from the row with no conversion. A Nothing row throws
        ''' NullReferenceException on the first read, before any property is set.
        ''' </summary>
        Public Sub New(ByVal row As Datsumo_karte_sumRow)
            Me.Datsumo_karte_sum_id = row.Datsumo_karte_sum_id
            Me.Patient_no = row.Patient_no
            Me.Bui = row.Bui
            Me.Hihu_shikkan = row.Hihu_shikkan
            Me.Hihu_shikkan_memo = row.Hihu_shikkan_memo
            Me.Hihu_ijo = row.Hihu_ijo
            Me.Hihu_ijo_memo = row.Hihu_ijo_memo
            Me.Ke_hutosa_5 = row.Ke_hutosa_5
            Me.Ke_hutosa_4 = row.Ke_hutosa_4
            Me.Ke_hutosa_3 = row.Ke_hutosa_3
            Me.Ke_hutosa_2 = row.Ke_hutosa_2
            Me.Ke_hutosa_1 = row.Ke_hutosa_1
            Me.Ke_mitsudo_5 = row.Ke_mitsudo_5
            Me.Ke_mitsudo_4 = row.Ke_mitsudo_4
            Me.Ke_mitsudo_3 = row.Ke_mitsudo_3
            Me.Ke_mitsudo_2 = row.Ke_mitsudo_2
            Me.Ke_mitsudo_1 = row.Ke_mitsudo_1
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty. Neither filling constructor calls it, so defaults placed here affect only empty
        ''' instances.
        ''' </summary>
        Private Sub InitializeClass()
            'デフォルト値の設定
        End Sub

#End Region

    End Class

End Namespace
