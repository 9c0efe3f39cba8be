' Holds one Datsumo_karte_sum record as a plain data object derived from FENDAZA.Common.Model.
' Every property is a direct read and write of one private field with no validation. The
' overridden PrimaryID hands Datsumo_karte_sum_id to the base class as the record key.
' Datsumo_karte has an Integer field with the same name as this key, so records of the two types
' can be matched by that value; this class itself neither loads nor checks them.
Namespace Models
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Datsumo_karte_sum
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Key value; an unassigned object carries 0 here, and PrimaryID reports 0.
    ''' </summary>
    Private m_Datsumo_karte_sum_id As Integer
    Private m_Patient_no As Integer
    Private m_Bui As Integer
    ''' <summary>
    ''' Each of the two Hihu groups pairs a value field with a _memo field. The class does not link
    ''' them, so clearing one leaves the other as it was.
    ''' </summary>
    Private m_Hihu_shikkan As String
    Private m_Hihu_shikkan_memo As String
    Private m_Hihu_ijo As String
    Private m_Hihu_ijo_memo As String
    ''' <summary>
    ''' The five Ke_hutosa fields and the five Ke_mitsudo fields are separate Strings numbered 5
    ''' down to 1 rather than arrays, so code that walks them must name each property in turn.
    ''' </summary>
    Private m_Ke_hutosa_5 As String
    Private m_Ke_hutosa_4 As String
    Private m_Ke_hutosa_3 As String
    Private m_Ke_hutosa_2 As String
    Private m_Ke_hutosa_1 As String
    Private m_Ke_mitsudo_5 As String
    Private m_Ke_mitsudo_4 As String
    Private m_Ke_mitsudo_3 As String
    Private m_Ke_mitsudo_2 As String
    Private m_Ke_mitsudo_1 As String
    ''' <summary>
    ''' Base_id is an Integer with no check against any list, so any value, including 0 or a
    ''' negative one, is stored.
    ''' </summary>
    Private m_Base_id As Integer
    ''' <summary>
    ''' The audit dates are DateTime values and read as DateTime.MinValue until set; the user id
    ''' fields read as 0.
    ''' </summary>
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    Private m_Data_state As FENDAZA.Common.Enums.DataState

    ''' <summary>
    ''' Sets nothing: Strings stay Nothing, Integers 0, dates DateTime.MinValue and Data_state the
    ''' enum's zero value. A caller that binds this object directly therefore sees Nothing rather
    ''' than empty text in every String property.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New( _
        ByVal datsumo_karte_sum_id As Integer, _
        ByVal patient_no As Integer, _
        ByVal bui As Integer, _
        ByVal hihu_shikkan As String, _
        ByVal hihu_shikkan_memo As String, _
        ByVal hihu_ijo As String, _
        ByVal hihu_ijo_memo As String, _
        ByVal ke_hutosa_5 As String, _
        ByVal ke_hutosa_4 As String, _
        ByVal ke_hutosa_3 As String, _
        ByVal ke_hutosa_2 As String, _
        ByVal ke_hutosa_1 As String, _
        ByVal ke_mitsudo_5 As String, _
        ByVal ke_mitsudo_4 As String, _
        ByVal ke_mitsudo_3 As String, _
        ByVal ke_mitsudo_2 As String, _
        ByVal ke_mitsudo_1 As String, _
        ByVal base_id As Integer, _
        ByVal create_date As DateTime, _
        ByVal create_user_id As Integer, _
        ByVal update_date As DateTime, _
        ByVal update_user_id As Integer, _
        ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' 通常ID:キー、自動採番
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Datsumo_karte_sum_id() As Integer
        Get
            ' The DataObjectField attribute above this property flags it as primary key, identity
            ' and not nullable for data-binding tools; the flags are metadata and do not generate
            ' or guard the value.
            Return Me.m_Datsumo_karte_sum_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Datsumo_karte_sum_id = value
        End Set
    End Property

    ''' <summary>
    ''' 患者ナンバー
    ''' </summary>
    Public Property Patient_no() As Integer
        Get
            ' Patient_no and Bui have no key attribute here, so this class does not prevent two
            ' summaries for the same patient and Bui.
            Return Me.m_Patient_no
        End Get
        Set(ByVal value As Integer)
            Me.m_Patient_no = value
        End Set
    End Property

    ''' <summary>
    ''' 部位
    ''' </summary>
    Public Property Bui() As Integer
        Get
            Return Me.m_Bui
        End Get
        Set(ByVal value As Integer)
            Me.m_Bui = value
        End Set
    End Property

    Public Property Hihu_shikkan() As String
        Get
            Return Me.m_Hihu_shikkan
        End Get
        Set(ByVal value As String)
            Me.m_Hihu_shikkan = value
        End Set
    End Property

    Public Property Hihu_shikkan_memo() As String
        Get
            Return Me.m_Hihu_shikkan_memo
        End Get
        Set(ByVal value As String)
            Me.m_Hihu_shikkan_memo = value
        End Set
    End Property

    ''' <summary>
    ''' 皮膚の異常
    ''' </summary>
    Public Property Hihu_ijo() As String
        Get
            Return Me.m_Hihu_ijo
        End Get
        Set(ByVal value As String)
            Me.m_Hihu_ijo = value
        End Set
    End Property

    ''' <summary>
    ''' 皮膚の異常コメント
    ''' </summary>
    Public Property Hihu_ijo_memo() As String
        Get
            Return Me.m_Hihu_ijo_memo
        End Get
        Set(ByVal value As String)
            Me.m_Hihu_ijo_memo = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の太さ5
    ''' </summary>
    Public Property Ke_hutosa_5() As String
        Get
            ' Stored as text exactly as assigned, with no trimming, length limit or numeric check
            ' applied.
            Return Me.m_Ke_hutosa_5
        End Get
        Set(ByVal value As String)
            Me.m_Ke_hutosa_5 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の太さ4
    ''' </summary>
    Public Property Ke_hutosa_4() As String
        Get
            Return Me.m_Ke_hutosa_4
        End Get
        Set(ByVal value As String)
            Me.m_Ke_hutosa_4 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の太さ3
    ''' </summary>
    Public Property Ke_hutosa_3() As String
        Get
            Return Me.m_Ke_hutosa_3
        End Get
        Set(ByVal value As String)
            Me.m_Ke_hutosa_3 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の太さ2
    ''' </summary>
    Public Property Ke_hutosa_2() As String
        Get
            Return Me.m_Ke_hutosa_2
        End Get
        Set(ByVal value As String)
            Me.m_Ke_hutosa_2 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の太さ1
    ''' </summary>
    Public Property Ke_hutosa_1() As String
        Get
            Return Me.m_Ke_hutosa_1
        End Get
        Set(ByVal value As String)
            Me.m_Ke_hutosa_1 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の密度5
    ''' </summary>
    Public Property Ke_mitsudo_5() As String
        Get
            Return Me.m_Ke_mitsudo_5
        End Get
        Set(ByVal value As String)
            Me.m_Ke_mitsudo_5 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の密度4
    ''' </summary>
    Public Property Ke_mitsudo_4() As String
        Get
            Return Me.m_Ke_mitsudo_4
        End Get
        Set(ByVal value As String)
            Me.m_Ke_mitsudo_4 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の密度3
    ''' </summary>
    Public Property Ke_mitsudo_3() As String
        Get
            Return Me.m_Ke_mitsudo_3
        End Get
        Set(ByVal value As String)
            Me.m_Ke_mitsudo_3 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の密度2
    ''' </summary>
    Public Property Ke_mitsudo_2() As String
        Get
            Return Me.m_Ke_mitsudo_2
        End Get
        Set(ByVal value As String)
            Me.m_Ke_mitsudo_2 = value
        End Set
    End Property

    ''' <summary>
    ''' 毛の密度1
    ''' </summary>
    Public Property Ke_mitsudo_1() As String
        Get
            Return Me.m_Ke_mitsudo_1
        End Get
        Set(ByVal value As String)
            Me.m_Ke_mitsudo_1 = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return Me.m_Base_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Base_id = value
        End Set
    End Property

    ''' <summary>
    ''' 作成日時
    ''' </summary>
    Public Property Create_date() As DateTime
        Get
            ' Create_date and Update_date are independent, and nothing checks that the update date
            ' is not earlier than the creation date.
            Return Me.m_Create_date
        End Get
        Set(ByVal value As DateTime)
            Me.m_Create_date = value
        End Set
    End Property

    ''' <summary>
    ''' 作成者コード
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            Return Me.m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Create_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' 更新日時
    ''' </summary>
    Public Property Update_date() As DateTime
        Get
            Return Me.m_Update_date
        End Get
        Set(ByVal value As DateTime)
            Me.m_Update_date = value
        End Set
    End Property

    ''' <summary>
    ''' 更新者コード
    ''' </summary>
    Public Property Update_user_id() As Integer
        Get
            Return Me.m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' データ状態
    ''' </summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' Returned and stored unchanged. Setting other properties does not update it, so the
            ' caller must move it to the right DataState when the record changes.
            Return Me.m_Data_state
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me.m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Supplies the key to the base Model. For example, a summary with Datsumo_karte_sum_id = 7
    ''' reports 7 regardless of its Patient_no and Bui.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return Me.m_Datsumo_karte_sum_id
        End Get
    End Property

End Class
End Namespace
