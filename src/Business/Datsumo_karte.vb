' Business-layer form of the 脱毛カルテ record described below. It inherits its properties from
' FENDAZA.Models.Datsumo_karte and adds only construction code. An instance starts empty, or is
' filled from explicit values, or is copied field by field from a Datsumo_karteRow. Both filling
' constructors set the same 25 properties in the same order, so a field added to the model needs a
' line in each of them. Only the parameterless constructor runs InitializeClass.
Imports System

Imports FENDAZA.Common.Format
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Business

    ''' <summary>
    ''' 脱毛カルテ (bin_datsumo_karte) データオブジェクトクラス
    ''' </summary>
    Public Class Datsumo_karte
        Inherits FENDAZA.Models.Datsumo_karte

#Region " constructor "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Only this path runs InitializeClass, so any defaults added there apply to empty
            ' instances alone.
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Copies each argument to the inherited property of the same name, without checks. Count,
        ''' Spot_size and the treatment fields are Strings, so numeric-looking values are kept as
        ''' text and never parsed. Datsumo_karte_sum_id is stored as given, with nothing here
        ''' confirming a matching summary exists.
        ''' </summary>
        Public Sub New(ByVal datsumo_karte_id As Integer, ByVal datsumo_karte_sum_id As Integer, ByVal patient_no As Integer, ByVal bui As Integer, ByVal seq As Integer, ByVal plan As String, ByVal color As Integer, ByVal examination_date As DateTime, ByVal count As String, ByVal spot_size As String, ByVal honshosya As String, ByVal shimispot_shosya As String, ByVal hosseki As String, ByVal totsu As String, ByVal cooling As String, ByVal nankou_tofu As String, ByVal hokuroshosya As String, ByVal nurse1 As Integer, ByVal biko As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
            Me.Datsumo_karte_id = datsumo_karte_id
            Me.Datsumo_karte_sum_id = datsumo_karte_sum_id
            Me.Patient_no = patient_no
            Me.Bui = bui
            Me.Seq = seq
            Me.Plan = plan
            Me.Color = color
            Me.Examination_date = examination_date
            Me.Count = count
            Me.Spot_size = spot_size
            Me.Honshosya = honshosya
            Me.Shimispot_shosya = shimispot_shosya
            Me.Hosseki = hosseki
            Me.Totsu = totsu
            Me.Cooling = cooling
            Me.Nankou_tofu = nankou_tofu
            Me.Hokuroshosya = hokuroshosya
            Me.Nurse1 = nurse1
            Me.Biko = biko
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Copies the row's values one to one, with no conversion or defaulting. A Nothing row
        ''' throws NullReferenceException at the first property read, before any property of this
        ''' object is set.
        ''' </summary>
        Public Sub New(ByVal row As Datsumo_karteRow)
            Me.Datsumo_karte_id = row.Datsumo_karte_id
            Me.Datsumo_karte_sum_id = row.Datsumo_karte_sum_id
            Me.Patient_no = row.Patient_no
            Me.Bui = row.Bui
            Me.Seq = row.Seq
            Me.Plan = row.Plan
            Me.Color = row.Color
            Me.Examination_date = row.Examination_date
            Me.Count = row.Count
            Me.Spot_size = row.Spot_size
            Me.Honshosya = row.Honshosya
            Me.Shimispot_shosya = row.Shimispot_shosya
            Me.Hosseki = row.Hosseki
            Me.Totsu = row.Totsu
            Me.Cooling = row.Cooling
            Me.Nankou_tofu = row.Nankou_tofu
            Me.Hokuroshosya = row.Hokuroshosya
            Me.Nurse1 = row.Nurse1
            Me.Biko = row.Biko
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty. Defaults placed here would not affect either filling constructor, because neither
        ''' of them calls it.
        ''' </summary>
        Private Sub InitializeClass()
            'デフォルト値の設定
        End Sub

#End Region

    End Class

End Namespace
