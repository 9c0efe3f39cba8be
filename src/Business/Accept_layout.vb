' Business-layer layout record for accept screens, inheriting its properties from
' Models.Accept_layout and adding only constructors. It carries a name, twenty numbered show flags
' paired with twenty numbered sequence values, an overall seq, an expiry date and the base and
' audit fields. Instances come empty, from fifty values passed positionally, or copied from a
' schema Accept_layoutRow. Both filling constructors assign the same fifty properties in the same
' order.
Option Strict On
Option Explicit On
Imports FENDAZA.Models
Imports FENDAZA.Common
Imports Entity = FENDAZA.Schema

Namespace Business
    Public Class Accept_layout
        Inherits Models.Accept_layout

#Region "Constructors"
        Public Sub New()
            ' The empty InitializeClass leaves flags and sequences at the defaults
            ' Models.Accept_layout gives them.
            InitializeClass()
        End Sub
        ''' <summary>
        ''' Parameters run flag1 to flag20, then seq1 to seq20, then the record-level fields. Every
        ''' show flag is Boolean and every item sequence is Int32, so swapping two positions at a
        ''' call site still compiles; callers must keep this order exactly.
        ''' </summary>
        Public Sub New(ByVal accept_layout_id As System.Int32, ByVal accept_layout_name As System.String, ByVal item_show_flag1 As System.Boolean, ByVal item_show_flag2 As System.Boolean, ByVal item_show_flag3 As System.Boolean, ByVal item_show_flag4 As System.Boolean, ByVal item_show_flag5 As System.Boolean, ByVal item_show_flag6 As System.Boolean, ByVal item_show_flag7 As System.Boolean, ByVal item_show_flag8 As System.Boolean, ByVal item_show_flag9 As System.Boolean, ByVal item_show_flag10 As System.Boolean, ByVal item_show_flag11 As System.Boolean, ByVal item_show_flag12 As System.Boolean, ByVal item_show_flag13 As System.Boolean, ByVal item_show_flag14 As System.Boolean, ByVal item_show_flag15 As System.Boolean, ByVal item_show_flag16 As System.Boolean, ByVal item_show_flag17 As System.Boolean, ByVal item_show_flag18 As System.Boolean, ByVal item_show_flag19 As System.Boolean, ByVal item_show_flag20 As System.Boolean, ByVal item_seq1 As System.Int32, ByVal item_seq2 As System.Int32, ByVal item_seq3 As System.Int32, ByVal item_seq4 As System.Int32, ByVal item_seq5 As System.Int32, ByVal item_seq6 As System.Int32, ByVal item_seq7 As System.Int32, ByVal item_seq8 As System.Int32, ByVal item_seq9 As System.Int32, ByVal item_seq10 As System.Int32, ByVal item_seq11 As System.Int32, ByVal item_seq12 As System.Int32, ByVal item_seq13 As System.Int32, ByVal item_seq14 As System.Int32, ByVal item_seq15 As System.Int32, ByVal item_seq16 As System.Int32, ByVal item_seq17 As System.Int32, ByVal item_seq18 As System.Int32, ByVal item_seq19 As System.Int32, ByVal item_seq20 As System.Int32, ByVal seq As System.Int32, ByVal expire_date As DateTime, ByVal base_id As System.Int32, ByVal create_date As DateTime, ByVal create_user_id As System.Int32, ByVal update_date As DateTime, ByVal update_user_id As System.Int32, ByVal data_state As Enums.DataState)
            MyBase.New()
            Me.Accept_layout_id = accept_layout_id : Me.Accept_layout_name = accept_layout_name : Me.Item_show_flag1 = item_show_flag1 : Me.Item_show_flag2 = item_show_flag2
            Me.Item_show_flag3 = item_show_flag3 : Me.Item_show_flag4 = item_show_flag4 : Me.Item_show_flag5 = item_show_flag5 : Me.Item_show_flag6 = item_show_flag6
            Me.Item_show_flag7 = item_show_flag7 : Me.Item_show_flag8 = item_show_flag8 : Me.Item_show_flag9 = item_show_flag9 : Me.Item_show_flag10 = item_show_flag10
            Me.Item_show_flag11 = item_show_flag11 : Me.Item_show_flag12 = item_show_flag12 : Me.Item_show_flag13 = item_show_flag13 : Me.Item_show_flag14 = item_show_flag14
            Me.Item_show_flag15 = item_show_flag15 : Me.Item_show_flag16 = item_show_flag16 : Me.Item_show_flag17 = item_show_flag17 : Me.Item_show_flag18 = item_show_flag18
            ' Here the assignments cross from the last show flags to the first item sequences.
            ' Flag N and sequence N share only their number, and nothing in this class checks that
            ' sequences are distinct or in range, so two items with sequence 3 are stored as
            ' given.
            Me.Item_show_flag19 = item_show_flag19 : Me.Item_show_flag20 = item_show_flag20 : Me.Item_seq1 = item_seq1 : Me.Item_seq2 = item_seq2
            Me.Item_seq3 = item_seq3 : Me.Item_seq4 = item_seq4 : Me.Item_seq5 = item_seq5 : Me.Item_seq6 = item_seq6
            Me.Item_seq7 = item_seq7 : Me.Item_seq8 = item_seq8 : Me.Item_seq9 = item_seq9 : Me.Item_seq10 = item_seq10
            Me.Item_seq11 = item_seq11 : Me.Item_seq12 = item_seq12 : Me.Item_seq13 = item_seq13 : Me.Item_seq14 = item_seq14
            Me.Item_seq15 = item_seq15 : Me.Item_seq16 = item_seq16 : Me.Item_seq17 = item_seq17 : Me.Item_seq18 = item_seq18
            ' Seq is the layout's own sequence, separate from the twenty per-item values.
            ' Expire_date is a non-nullable DateTime, so it always holds some date.
            Me.Item_seq19 = item_seq19 : Me.Item_seq20 = item_seq20 : Me.Seq = seq : Me.Expire_date = expire_date
            Me.Base_id = base_id : Me.Create_date = create_date : Me.Create_user_id = create_user_id : Me.Update_date = update_date
            Me.Update_user_id = update_user_id : Me.Data_state = data_state
        End Sub
        ''' <summary>
        ''' Copies each column of the schema row one to one under Option Strict. If a column's type
        ''' changes to anything that does not convert implicitly to the property's type, this
        ''' constructor stops compiling rather than failing at run time.
        ''' </summary>
        Public Sub New(ByVal row As Entity.Accept_layoutRow)
            Accept_layout_id = row.Accept_layout_id : Accept_layout_name = row.Accept_layout_name : Item_show_flag1 = row.Item_show_flag1 : Item_show_flag2 = row.Item_show_flag2
            Item_show_flag3 = row.Item_show_flag3 : Item_show_flag4 = row.Item_show_flag4 : Item_show_flag5 = row.Item_show_flag5 : Item_show_flag6 = row.Item_show_flag6
            Item_show_flag7 = row.Item_show_flag7 : Item_show_flag8 = row.Item_show_flag8 : Item_show_flag9 = row.Item_show_flag9 : Item_show_flag10 = row.Item_show_flag10
            Item_show_flag11 = row.Item_show_flag11 : Item_show_flag12 = row.Item_show_flag12 : Item_show_flag13 = row.Item_show_flag13 : Item_show_flag14 = row.Item_show_flag14
            Item_show_flag15 = row.Item_show_flag15 : Item_show_flag16 = row.Item_show_flag16 : Item_show_flag17 = row.Item_show_flag17 : Item_show_flag18 = row.Item_show_flag18
            Item_show_flag19 = row.Item_show_flag19 : Item_show_flag20 = row.Item_show_flag20 : Item_seq1 = row.Item_seq1 : Item_seq2 = row.Item_seq2
            Item_seq3 = row.Item_seq3 : Item_seq4 = row.Item_seq4 : Item_seq5 = row.Item_seq5 : Item_seq6 = row.Item_seq6
            Item_seq7 = row.Item_seq7 : Item_seq8 = row.Item_seq8 : Item_seq9 = row.Item_seq9 : Item_seq10 = row.Item_seq10
            Item_seq11 = row.Item_seq11 : Item_seq12 = row.Item_seq12 : Item_seq13 = row.Item_seq13 : Item_seq14 = row.Item_seq14
            Item_seq15 = row.Item_seq15 : Item_seq16 = row.Item_seq16 : Item_seq17 = row.Item_seq17 : Item_seq18 = row.Item_seq18
            ' After the twentieth sequence the copy continues with the layout-level fields,
            ' mirroring the value constructor's order so the two stay easy to compare when a
            ' column is added.
            Item_seq19 = row.Item_seq19 : Item_seq20 = row.Item_seq20 : Seq = row.Seq : Expire_date = row.Expire_date
            Base_id = row.Base_id : Create_date = row.Create_date : Create_user_id = row.Create_user_id : Update_date = row.Update_date
            Update_user_id = row.Update_user_id : Data_state = row.Data_state
        End Sub
        Private Sub InitializeClass()

        End Sub
#End Region

    End Class
End Namespace
