Option Strict Off
Option Explicit On

Namespace Schema
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Medical_examRow
        Inherits System.Data.DataRow
        
        Private m_Medical_examTable As Medical_examTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Medical_examTable = CType(Me.Table,Medical_examTable)
        End Sub
        
        Public Property Henkou_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Henkou_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Henkou_kbnColumn) = value
            End Set
        End Property
        
        Public Property Master_kind() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Master_kindColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Master_kindColumn) = value
            End Set
        End Property
        
        Public Property Medical_code() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Medical_codeColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Medical_codeColumn) = value
            End Set
        End Property
        
        Public Property Medical_name_keta() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Medical_name_ketaColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Medical_name_ketaColumn) = value
            End Set
        End Property
        
        Public Property Medical_name() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Medical_nameColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Medical_nameColumn) = value
            End Set
        End Property
        
        Public Property Medical_kananame_keta() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Medical_kananame_ketaColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Medical_kananame_ketaColumn) = value
            End Set
        End Property
        
        Public Property Medical_kananame() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Medical_kananameColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Medical_kananameColumn) = value
            End Set
        End Property
        
        Public Property Kikaku_code() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Kikaku_codeColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kikaku_codeColumn) = value
            End Set
        End Property
        
        Public Property Kikaku_keta() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kikaku_ketaColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kikaku_ketaColumn) = value
            End Set
        End Property
        
        Public Property Kikaku_name() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kikaku_nameColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kikaku_nameColumn) = value
            End Set
        End Property
        
        Public Property Tensu_discrimination() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Tensu_discriminationColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Tensu_discriminationColumn) = value
            End Set
        End Property
        
        Public Property Tensu() As Decimal
            Get
                Return CType(Me(Me.m_Medical_examTable.TensuColumn),Decimal)
            End Get
            Set
                Me(Me.m_Medical_examTable.TensuColumn) = value
            End Set
        End Property
        
        Public Property Nyugaitekiyo_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Nyugaitekiyo_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Nyugaitekiyo_kbnColumn) = value
            End Set
        End Property
        
        Public Property Oldtekiyo_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Oldtekiyo_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Oldtekiyo_kbnColumn) = value
            End Set
        End Property
        
        Public Property Tensuransyukei() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.TensuransyukeiColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.TensuransyukeiColumn) = value
            End Set
        End Property
        
        Public Property Houkatutaisyo_kensa() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Houkatutaisyo_kensaColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Houkatutaisyo_kensaColumn) = value
            End Set
        End Property
        
        Public Property Yobi1() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi1Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi1Column) = value
            End Set
        End Property
        
        Public Property DPC() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.DPCColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.DPCColumn) = value
            End Set
        End Property
        
        Public Property Byoshintekiyo_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Byoshintekiyo_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Byoshintekiyo_kbnColumn) = value
            End Set
        End Property
        
        Public Property Image_operation_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Image_operation_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Image_operation_kbnColumn) = value
            End Set
        End Property
        
        Public Property Medical_observe_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Medical_observe_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Medical_observe_kbnColumn) = value
            End Set
        End Property
        
        Public Property Kango_kasan() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Kango_kasanColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kango_kasanColumn) = value
            End Set
        End Property
        
        Public Property Anesthesia_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Anesthesia_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Anesthesia_kbnColumn) = value
            End Set
        End Property
        
        Public Property Nyuinkihon() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.NyuinkihonColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.NyuinkihonColumn) = value
            End Set
        End Property
        
        Public Property Byomeikanren_kbn() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Byomeikanren_kbnColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Byomeikanren_kbnColumn) = value
            End Set
        End Property
        
        Public Property Shidoukanri() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.ShidoukanriColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.ShidoukanriColumn) = value
            End Set
        End Property
        
        Public Property Zitunissu() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.ZitunissuColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.ZitunissuColumn) = value
            End Set
        End Property
        
        Public Property Zitukaisu() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.ZitukaisuColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.ZitukaisuColumn) = value
            End Set
        End Property
        
        Public Property Iyauhinkanren_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Iyauhinkanren_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Iyauhinkanren_kbnColumn) = value
            End Set
        End Property
        
        Public Property Kizami_discrimination() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kizami_discriminationColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kizami_discriminationColumn) = value
            End Set
        End Property
        
        Public Property Lower_limit() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Lower_limitColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Lower_limitColumn) = value
            End Set
        End Property
        
        Public Property Upper_limit() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Upper_limitColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Upper_limitColumn) = value
            End Set
        End Property
        
        Public Property Kizami() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.KizamiColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.KizamiColumn) = value
            End Set
        End Property
        
        Public Property Kizami_tensu() As Decimal
            Get
                Return CType(Me(Me.m_Medical_examTable.Kizami_tensuColumn),Decimal)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kizami_tensuColumn) = value
            End Set
        End Property
        
        Public Property Err_syori() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Err_syoriColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Err_syoriColumn) = value
            End Set
        End Property
        
        Public Property Upper_limit_kaisu() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Upper_limit_kaisuColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Upper_limit_kaisuColumn) = value
            End Set
        End Property
        
        Public Property Err_syori_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Err_syori_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Err_syori_kbnColumn) = value
            End Set
        End Property
        
        Public Property Kasan_code() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Kasan_codeColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kasan_codeColumn) = value
            End Set
        End Property
        
        Public Property Tuban() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.TubanColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.TubanColumn) = value
            End Set
        End Property
        
        Public Property Tusoku_age() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Tusoku_ageColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Tusoku_ageColumn) = value
            End Set
        End Property
        
        Public Property Lower_age() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Lower_ageColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Lower_ageColumn) = value
            End Set
        End Property
        
        Public Property Upper_age() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Upper_ageColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Upper_ageColumn) = value
            End Set
        End Property
        
        Public Property Timekasan_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Timekasan_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Timekasan_kbnColumn) = value
            End Set
        End Property
        
        Public Property Kizyunhutekigou_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kizyunhutekigou_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kizyunhutekigou_kbnColumn) = value
            End Set
        End Property
        
        Public Property Kizyunhutekigou_kizyun() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Kizyunhutekigou_kizyunColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kizyunhutekigou_kizyunColumn) = value
            End Set
        End Property
        
        Public Property Syochi_nyuyouji_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Syochi_nyuyouji_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Syochi_nyuyouji_kbnColumn) = value
            End Set
        End Property
        
        Public Property Kyoku_tei_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kyoku_tei_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kyoku_tei_kbnColumn) = value
            End Set
        End Property
        
        Public Property Hospitalization_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Hospitalization_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Hospitalization_kbnColumn) = value
            End Set
        End Property
        
        Public Property Donor_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Donor_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Donor_kbnColumn) = value
            End Set
        End Property
        
        Public Property Kensa_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kensa_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kensa_kbnColumn) = value
            End Set
        End Property
        
        Public Property Kensagroup_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kensagroup_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kensagroup_kbnColumn) = value
            End Set
        End Property
        
        Public Property Teigentaisyo_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Teigentaisyo_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Teigentaisyo_kbnColumn) = value
            End Set
        End Property
        
        Public Property Sekizuiyuhatu() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.SekizuiyuhatuColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.SekizuiyuhatuColumn) = value
            End Set
        End Property
        
        Public Property Keibu() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.KeibuColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.KeibuColumn) = value
            End Set
        End Property
        
        Public Property Zidouhougou() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.ZidouhougouColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.ZidouhougouColumn) = value
            End Set
        End Property
        
        Public Property Gairaikanrikasan_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Gairaikanrikasan_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Gairaikanrikasan_kbnColumn) = value
            End Set
        End Property
        
        Public Property Old_tensu_discrimination() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Old_tensu_discriminationColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Old_tensu_discriminationColumn) = value
            End Set
        End Property
        
        Public Property Old_tensu() As Decimal
            Get
                Return CType(Me(Me.m_Medical_examTable.Old_tensuColumn),Decimal)
            End Get
            Set
                Me(Me.m_Medical_examTable.Old_tensuColumn) = value
            End Set
        End Property
        
        Public Property Kanjinamehenkou_kb() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kanjinamehenkou_kbColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kanjinamehenkou_kbColumn) = value
            End Set
        End Property
        
        Public Property Kananamehenkou_kb() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kananamehenkou_kbColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kananamehenkou_kbColumn) = value
            End Set
        End Property
        
        Public Property Kentaikensa_komento() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kentaikensa_komentoColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kentaikensa_komentoColumn) = value
            End Set
        End Property
        
        Public Property Tusokukasantaisyogai_kb() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Tusokukasantaisyogai_kbColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Tusokukasantaisyogai_kbColumn) = value
            End Set
        End Property
        
        Public Property Houkatu_kb() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Houkatu_kbColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Houkatu_kbColumn) = value
            End Set
        End Property
        
        Public Property Tyoonpakasan_kb() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Tyoonpakasan_kbColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Tyoonpakasan_kbColumn) = value
            End Set
        End Property
        
        Public Property Nyuinkihon_kb() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Nyuinkihon_kbColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Nyuinkihon_kbColumn) = value
            End Set
        End Property
        
        Public Property Tensuransyukei_nyuin() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Tensuransyukei_nyuinColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Tensuransyukei_nyuinColumn) = value
            End Set
        End Property
        
        Public Property Zidou() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.ZidouColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.ZidouColumn) = value
            End Set
        End Property
        
        Public Property Kokuzi_kbn1() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kokuzi_kbn1Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kokuzi_kbn1Column) = value
            End Set
        End Property
        
        Public Property Kokuzi_kbn2() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kokuzi_kbn2Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kokuzi_kbn2Column) = value
            End Set
        End Property
        
        Public Property Area_kasan() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Area_kasanColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Area_kasanColumn) = value
            End Set
        End Property
        
        Public Property Sickbed_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Sickbed_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Sickbed_kbnColumn) = value
            End Set
        End Property
        
        Public Property Shisetu1() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu1Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu1Column) = value
            End Set
        End Property
        
        Public Property Shisetu2() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu2Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu2Column) = value
            End Set
        End Property
        
        Public Property Shisetu3() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu3Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu3Column) = value
            End Set
        End Property
        
        Public Property Shisetu4() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu4Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu4Column) = value
            End Set
        End Property
        
        Public Property Shisetu5() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu5Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu5Column) = value
            End Set
        End Property
        
        Public Property Shisetu6() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu6Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu6Column) = value
            End Set
        End Property
        
        Public Property Shisetu7() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu7Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu7Column) = value
            End Set
        End Property
        
        Public Property Shisetu8() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu8Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu8Column) = value
            End Set
        End Property
        
        Public Property Shisetu9() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu9Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu9Column) = value
            End Set
        End Property
        
        Public Property Shisetu10() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Shisetu10Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Shisetu10Column) = value
            End Set
        End Property
        
        Public Property Tyoonpagyokosekai() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.TyoonpagyokosekaiColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.TyoonpagyokosekaiColumn) = value
            End Set
        End Property
        
        Public Property Tankitaizai_ope() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Tankitaizai_opeColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Tankitaizai_opeColumn) = value
            End Set
        End Property
        
        Public Property Dental_kbn() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Dental_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Dental_kbnColumn) = value
            End Set
        End Property
        
        Public Property Code_kigou() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Code_kigouColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Code_kigouColumn) = value
            End Set
        End Property
        
        Public Property Kokuzi_kigou() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kokuzi_kigouColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kokuzi_kigouColumn) = value
            End Set
        End Property
        
        Public Property Henkou_date() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Henkou_dateColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Henkou_dateColumn) = value
            End Set
        End Property
        
        Public Property Haishi_date() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Haishi_dateColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Haishi_dateColumn) = value
            End Set
        End Property
        
        Public Property Order_no() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Order_noColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Order_noColumn) = value
            End Set
        End Property
        
        Public Property Code_syou() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Code_syouColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Code_syouColumn) = value
            End Set
        End Property
        
        Public Property Code_bu() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Code_buColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Code_buColumn) = value
            End Set
        End Property
        
        Public Property Kubun_bango() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Kubun_bangoColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kubun_bangoColumn) = value
            End Set
        End Property
        
        Public Property Kubun_edaban() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Kubun_edabanColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kubun_edabanColumn) = value
            End Set
        End Property
        
        Public Property Page_bango() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Page_bangoColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Page_bangoColumn) = value
            End Set
        End Property
        
        Public Property Kokuzi_syou() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Kokuzi_syouColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kokuzi_syouColumn) = value
            End Set
        End Property
        
        Public Property Kokuzi_bu() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Kokuzi_buColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kokuzi_buColumn) = value
            End Set
        End Property
        
        Public Property Kubun_bango2() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Kubun_bango2Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kubun_bango2Column) = value
            End Set
        End Property
        
        Public Property Kubun_edaban2() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Kubun_edaban2Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Kubun_edaban2Column) = value
            End Set
        End Property
        
        Public Property Page_bango2() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Page_bango2Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Page_bango2Column) = value
            End Set
        End Property
        
        Public Property Lower_age_kasan1() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Lower_age_kasan1Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Lower_age_kasan1Column) = value
            End Set
        End Property
        
        Public Property Upper_age_kasan1() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Upper_age_kasan1Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Upper_age_kasan1Column) = value
            End Set
        End Property
        
        Public Property Agekasan_code_kasan1() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Agekasan_code_kasan1Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Agekasan_code_kasan1Column) = value
            End Set
        End Property
        
        Public Property Lower_age_kasan2() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Lower_age_kasan2Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Lower_age_kasan2Column) = value
            End Set
        End Property
        
        Public Property Upper_age_kasan2() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Upper_age_kasan2Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Upper_age_kasan2Column) = value
            End Set
        End Property
        
        Public Property Agekasan_code_kasan2() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Agekasan_code_kasan2Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Agekasan_code_kasan2Column) = value
            End Set
        End Property
        
        Public Property Lower_age_kasan3() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Lower_age_kasan3Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Lower_age_kasan3Column) = value
            End Set
        End Property
        
        Public Property Upper_age_kasan3() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Upper_age_kasan3Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Upper_age_kasan3Column) = value
            End Set
        End Property
        
        Public Property Agekasan_code_kasan3() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Agekasan_code_kasan3Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Agekasan_code_kasan3Column) = value
            End Set
        End Property
        
        Public Property Lower_age_kasan4() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Lower_age_kasan4Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Lower_age_kasan4Column) = value
            End Set
        End Property
        
        Public Property Upper_age_kasan4() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Upper_age_kasan4Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Upper_age_kasan4Column) = value
            End Set
        End Property
        
        Public Property Agekasan_code_kasan4() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Agekasan_code_kasan4Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Agekasan_code_kasan4Column) = value
            End Set
        End Property
        
        Public Property Idoukanren() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.IdoukanrenColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.IdoukanrenColumn) = value
            End Set
        End Property
        
        Public Property Medical_name_standard() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Medical_name_standardColumn),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Medical_name_standardColumn) = value
            End Set
        End Property
        
        Public Property Yobi2() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi2Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi2Column) = value
            End Set
        End Property
        
        Public Property Yobi3() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi3Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi3Column) = value
            End Set
        End Property
        
        Public Property Yobi4() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi4Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi4Column) = value
            End Set
        End Property
        
        Public Property Yobi5() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi5Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi5Column) = value
            End Set
        End Property
        
        Public Property Yobi6() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi6Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi6Column) = value
            End Set
        End Property
        
        Public Property Yobi7() As String
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi7Column),String)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi7Column) = value
            End Set
        End Property
        
        Public Property Yobi8() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi8Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi8Column) = value
            End Set
        End Property
        
        Public Property Yobi9() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi9Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi9Column) = value
            End Set
        End Property
        
        Public Property Yobi10() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Yobi10Column),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Yobi10Column) = value
            End Set
        End Property
        
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Medical_examTable.Start_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Medical_examTable.Start_dateColumn) = value
            End Set
        End Property
        
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Medical_examTable.End_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Medical_examTable.End_dateColumn) = value
            End Set
        End Property
        
        Public Property Hidden_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medical_examTable.Hidden_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Medical_examTable.Hidden_flagColumn) = value
            End Set
        End Property
        
        Public Property Ikou_flag() As Boolean
            Get
                Return CType(Me(Me.m_Medical_examTable.Ikou_flagColumn),Boolean)
            End Get
            Set
                Me(Me.m_Medical_examTable.Ikou_flagColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Medical_examTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Medical_examTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Medical_examTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Medical_examTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Medical_examTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Medical_examTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Medical_examTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Medical_examTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsHenkou_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Henkou_kbnColumn)
        End Function
        
        Public Function IsMaster_kindColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Master_kindColumn)
        End Function
        
        Public Function IsMedical_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Medical_codeColumn)
        End Function
        
        Public Function IsMedical_name_ketaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Medical_name_ketaColumn)
        End Function
        
        Public Function IsMedical_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Medical_nameColumn)
        End Function
        
        Public Function IsMedical_kananame_ketaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Medical_kananame_ketaColumn)
        End Function
        
        Public Function IsMedical_kananameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Medical_kananameColumn)
        End Function
        
        Public Function IsKikaku_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kikaku_codeColumn)
        End Function
        
        Public Function IsKikaku_ketaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kikaku_ketaColumn)
        End Function
        
        Public Function IsKikaku_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kikaku_nameColumn)
        End Function
        
        Public Function IsTensu_discriminationColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Tensu_discriminationColumn)
        End Function
        
        Public Function IsTensuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.TensuColumn)
        End Function
        
        Public Function IsNyugaitekiyo_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Nyugaitekiyo_kbnColumn)
        End Function
        
        Public Function IsOldtekiyo_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Oldtekiyo_kbnColumn)
        End Function
        
        Public Function IsTensuransyukeiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.TensuransyukeiColumn)
        End Function
        
        Public Function IsHoukatutaisyo_kensaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Houkatutaisyo_kensaColumn)
        End Function
        
        Public Function IsYobi1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi1Column)
        End Function
        
        Public Function IsDPCColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.DPCColumn)
        End Function
        
        Public Function IsByoshintekiyo_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Byoshintekiyo_kbnColumn)
        End Function
        
        Public Function IsImage_operation_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Image_operation_kbnColumn)
        End Function
        
        Public Function IsMedical_observe_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Medical_observe_kbnColumn)
        End Function
        
        Public Function IsKango_kasanColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kango_kasanColumn)
        End Function
        
        Public Function IsAnesthesia_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Anesthesia_kbnColumn)
        End Function
        
        Public Function IsNyuinkihonColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.NyuinkihonColumn)
        End Function
        
        Public Function IsByomeikanren_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Byomeikanren_kbnColumn)
        End Function
        
        Public Function IsShidoukanriColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.ShidoukanriColumn)
        End Function
        
        Public Function IsZitunissuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.ZitunissuColumn)
        End Function
        
        Public Function IsZitukaisuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.ZitukaisuColumn)
        End Function
        
        Public Function IsIyauhinkanren_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Iyauhinkanren_kbnColumn)
        End Function
        
        Public Function IsKizami_discriminationColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kizami_discriminationColumn)
        End Function
        
        Public Function IsLower_limitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Lower_limitColumn)
        End Function
        
        Public Function IsUpper_limitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Upper_limitColumn)
        End Function
        
        Public Function IsKizamiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.KizamiColumn)
        End Function
        
        Public Function IsKizami_tensuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kizami_tensuColumn)
        End Function
        
        Public Function IsErr_syoriColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Err_syoriColumn)
        End Function
        
        Public Function IsUpper_limit_kaisuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Upper_limit_kaisuColumn)
        End Function
        
        Public Function IsErr_syori_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Err_syori_kbnColumn)
        End Function
        
        Public Function IsKasan_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kasan_codeColumn)
        End Function
        
        Public Function IsTubanColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.TubanColumn)
        End Function
        
        Public Function IsTusoku_ageColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Tusoku_ageColumn)
        End Function
        
        Public Function IsLower_ageColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Lower_ageColumn)
        End Function
        
        Public Function IsUpper_ageColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Upper_ageColumn)
        End Function
        
        Public Function IsTimekasan_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Timekasan_kbnColumn)
        End Function
        
        Public Function IsKizyunhutekigou_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kizyunhutekigou_kbnColumn)
        End Function
        
        Public Function IsKizyunhutekigou_kizyunColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kizyunhutekigou_kizyunColumn)
        End Function
        
        Public Function IsSyochi_nyuyouji_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Syochi_nyuyouji_kbnColumn)
        End Function
        
        Public Function IsKyoku_tei_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kyoku_tei_kbnColumn)
        End Function
        
        Public Function IsHospitalization_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Hospitalization_kbnColumn)
        End Function
        
        Public Function IsDonor_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Donor_kbnColumn)
        End Function
        
        Public Function IsKensa_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kensa_kbnColumn)
        End Function
        
        Public Function IsKensagroup_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kensagroup_kbnColumn)
        End Function
        
        Public Function IsTeigentaisyo_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Teigentaisyo_kbnColumn)
        End Function
        
        Public Function IsSekizuiyuhatuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.SekizuiyuhatuColumn)
        End Function
        
        Public Function IsKeibuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.KeibuColumn)
        End Function
        
        Public Function IsZidouhougouColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.ZidouhougouColumn)
        End Function
        
        Public Function IsGairaikanrikasan_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Gairaikanrikasan_kbnColumn)
        End Function
        
        Public Function IsOld_tensu_discriminationColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Old_tensu_discriminationColumn)
        End Function
        
        Public Function IsOld_tensuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Old_tensuColumn)
        End Function
        
        Public Function IsKanjinamehenkou_kbColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kanjinamehenkou_kbColumn)
        End Function
        
        Public Function IsKananamehenkou_kbColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kananamehenkou_kbColumn)
        End Function
        
        Public Function IsKentaikensa_komentoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kentaikensa_komentoColumn)
        End Function
        
        Public Function IsTusokukasantaisyogai_kbColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Tusokukasantaisyogai_kbColumn)
        End Function
        
        Public Function IsHoukatu_kbColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Houkatu_kbColumn)
        End Function
        
        Public Function IsTyoonpakasan_kbColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Tyoonpakasan_kbColumn)
        End Function
        
        Public Function IsNyuinkihon_kbColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Nyuinkihon_kbColumn)
        End Function
        
        Public Function IsTensuransyukei_nyuinColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Tensuransyukei_nyuinColumn)
        End Function
        
        Public Function IsZidouColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.ZidouColumn)
        End Function
        
        Public Function IsKokuzi_kbn1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kokuzi_kbn1Column)
        End Function
        
        Public Function IsKokuzi_kbn2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kokuzi_kbn2Column)
        End Function
        
        Public Function IsArea_kasanColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Area_kasanColumn)
        End Function
        
        Public Function IsSickbed_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Sickbed_kbnColumn)
        End Function
        
        Public Function IsShisetu1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu1Column)
        End Function
        
        Public Function IsShisetu2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu2Column)
        End Function
        
        Public Function IsShisetu3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu3Column)
        End Function
        
        Public Function IsShisetu4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu4Column)
        End Function
        
        Public Function IsShisetu5ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu5Column)
        End Function
        
        Public Function IsShisetu6ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu6Column)
        End Function
        
        Public Function IsShisetu7ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu7Column)
        End Function
        
        Public Function IsShisetu8ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu8Column)
        End Function
        
        Public Function IsShisetu9ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu9Column)
        End Function
        
        Public Function IsShisetu10ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Shisetu10Column)
        End Function
        
        Public Function IsTyoonpagyokosekaiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.TyoonpagyokosekaiColumn)
        End Function
        
        Public Function IsTankitaizai_opeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Tankitaizai_opeColumn)
        End Function
        
        Public Function IsDental_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Dental_kbnColumn)
        End Function
        
        Public Function IsCode_kigouColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Code_kigouColumn)
        End Function
        
        Public Function IsKokuzi_kigouColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kokuzi_kigouColumn)
        End Function
        
        Public Function IsHenkou_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Henkou_dateColumn)
        End Function
        
        Public Function IsHaishi_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Haishi_dateColumn)
        End Function
        
        Public Function IsOrder_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Order_noColumn)
        End Function
        
        Public Function IsCode_syouColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Code_syouColumn)
        End Function
        
        Public Function IsCode_buColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Code_buColumn)
        End Function
        
        Public Function IsKubun_bangoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kubun_bangoColumn)
        End Function
        
        Public Function IsKubun_edabanColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kubun_edabanColumn)
        End Function
        
        Public Function IsPage_bangoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Page_bangoColumn)
        End Function
        
        Public Function IsKokuzi_syouColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kokuzi_syouColumn)
        End Function
        
        Public Function IsKokuzi_buColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kokuzi_buColumn)
        End Function
        
        Public Function IsKubun_bango2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kubun_bango2Column)
        End Function
        
        Public Function IsKubun_edaban2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Kubun_edaban2Column)
        End Function
        
        Public Function IsPage_bango2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Page_bango2Column)
        End Function
        
        Public Function IsLower_age_kasan1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Lower_age_kasan1Column)
        End Function
        
        Public Function IsUpper_age_kasan1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Upper_age_kasan1Column)
        End Function
        
        Public Function IsAgekasan_code_kasan1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Agekasan_code_kasan1Column)
        End Function
        
        Public Function IsLower_age_kasan2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Lower_age_kasan2Column)
        End Function
        
        Public Function IsUpper_age_kasan2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Upper_age_kasan2Column)
        End Function
        
        Public Function IsAgekasan_code_kasan2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Agekasan_code_kasan2Column)
        End Function
        
        Public Function IsLower_age_kasan3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Lower_age_kasan3Column)
        End Function
        
        Public Function IsUpper_age_kasan3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Upper_age_kasan3Column)
        End Function
        
        Public Function IsAgekasan_code_kasan3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Agekasan_code_kasan3Column)
        End Function
        
        Public Function IsLower_age_kasan4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Lower_age_kasan4Column)
        End Function
        
        Public Function IsUpper_age_kasan4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Upper_age_kasan4Column)
        End Function
        
        Public Function IsAgekasan_code_kasan4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Agekasan_code_kasan4Column)
        End Function
        
        Public Function IsIdoukanrenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.IdoukanrenColumn)
        End Function
        
        Public Function IsMedical_name_standardColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Medical_name_standardColumn)
        End Function
        
        Public Function IsYobi2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi2Column)
        End Function
        
        Public Function IsYobi3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi3Column)
        End Function
        
        Public Function IsYobi4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi4Column)
        End Function
        
        Public Function IsYobi5ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi5Column)
        End Function
        
        Public Function IsYobi6ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi6Column)
        End Function
        
        Public Function IsYobi7ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi7Column)
        End Function
        
        Public Function IsYobi8ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi8Column)
        End Function
        
        Public Function IsYobi9ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi9Column)
        End Function
        
        Public Function IsYobi10ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Yobi10Column)
        End Function
        
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Start_dateColumn)
        End Function
        
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.End_dateColumn)
        End Function
        
        Public Function IsHidden_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Hidden_flagColumn)
        End Function
        
        Public Function IsIkou_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Ikou_flagColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medical_examTable.Data_stateColumn)
        End Function
        
        Public Sub SetHenkou_kbnColumnNull()
            Me(Me.m_Medical_examTable.Henkou_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMaster_kindColumnNull()
            Me(Me.m_Medical_examTable.Master_kindColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_codeColumnNull()
            Me(Me.m_Medical_examTable.Medical_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_name_ketaColumnNull()
            Me(Me.m_Medical_examTable.Medical_name_ketaColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_nameColumnNull()
            Me(Me.m_Medical_examTable.Medical_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_kananame_ketaColumnNull()
            Me(Me.m_Medical_examTable.Medical_kananame_ketaColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_kananameColumnNull()
            Me(Me.m_Medical_examTable.Medical_kananameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKikaku_codeColumnNull()
            Me(Me.m_Medical_examTable.Kikaku_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKikaku_ketaColumnNull()
            Me(Me.m_Medical_examTable.Kikaku_ketaColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKikaku_nameColumnNull()
            Me(Me.m_Medical_examTable.Kikaku_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTensu_discriminationColumnNull()
            Me(Me.m_Medical_examTable.Tensu_discriminationColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTensuColumnNull()
            Me(Me.m_Medical_examTable.TensuColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetNyugaitekiyo_kbnColumnNull()
            Me(Me.m_Medical_examTable.Nyugaitekiyo_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOldtekiyo_kbnColumnNull()
            Me(Me.m_Medical_examTable.Oldtekiyo_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTensuransyukeiColumnNull()
            Me(Me.m_Medical_examTable.TensuransyukeiColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHoukatutaisyo_kensaColumnNull()
            Me(Me.m_Medical_examTable.Houkatutaisyo_kensaColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi1ColumnNull()
            Me(Me.m_Medical_examTable.Yobi1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDPCColumnNull()
            Me(Me.m_Medical_examTable.DPCColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetByoshintekiyo_kbnColumnNull()
            Me(Me.m_Medical_examTable.Byoshintekiyo_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetImage_operation_kbnColumnNull()
            Me(Me.m_Medical_examTable.Image_operation_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_observe_kbnColumnNull()
            Me(Me.m_Medical_examTable.Medical_observe_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKango_kasanColumnNull()
            Me(Me.m_Medical_examTable.Kango_kasanColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAnesthesia_kbnColumnNull()
            Me(Me.m_Medical_examTable.Anesthesia_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetNyuinkihonColumnNull()
            Me(Me.m_Medical_examTable.NyuinkihonColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetByomeikanren_kbnColumnNull()
            Me(Me.m_Medical_examTable.Byomeikanren_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShidoukanriColumnNull()
            Me(Me.m_Medical_examTable.ShidoukanriColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetZitunissuColumnNull()
            Me(Me.m_Medical_examTable.ZitunissuColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetZitukaisuColumnNull()
            Me(Me.m_Medical_examTable.ZitukaisuColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetIyauhinkanren_kbnColumnNull()
            Me(Me.m_Medical_examTable.Iyauhinkanren_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKizami_discriminationColumnNull()
            Me(Me.m_Medical_examTable.Kizami_discriminationColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLower_limitColumnNull()
            Me(Me.m_Medical_examTable.Lower_limitColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpper_limitColumnNull()
            Me(Me.m_Medical_examTable.Upper_limitColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKizamiColumnNull()
            Me(Me.m_Medical_examTable.KizamiColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKizami_tensuColumnNull()
            Me(Me.m_Medical_examTable.Kizami_tensuColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetErr_syoriColumnNull()
            Me(Me.m_Medical_examTable.Err_syoriColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpper_limit_kaisuColumnNull()
            Me(Me.m_Medical_examTable.Upper_limit_kaisuColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetErr_syori_kbnColumnNull()
            Me(Me.m_Medical_examTable.Err_syori_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKasan_codeColumnNull()
            Me(Me.m_Medical_examTable.Kasan_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTubanColumnNull()
            Me(Me.m_Medical_examTable.TubanColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTusoku_ageColumnNull()
            Me(Me.m_Medical_examTable.Tusoku_ageColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLower_ageColumnNull()
            Me(Me.m_Medical_examTable.Lower_ageColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpper_ageColumnNull()
            Me(Me.m_Medical_examTable.Upper_ageColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTimekasan_kbnColumnNull()
            Me(Me.m_Medical_examTable.Timekasan_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKizyunhutekigou_kbnColumnNull()
            Me(Me.m_Medical_examTable.Kizyunhutekigou_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKizyunhutekigou_kizyunColumnNull()
            Me(Me.m_Medical_examTable.Kizyunhutekigou_kizyunColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSyochi_nyuyouji_kbnColumnNull()
            Me(Me.m_Medical_examTable.Syochi_nyuyouji_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKyoku_tei_kbnColumnNull()
            Me(Me.m_Medical_examTable.Kyoku_tei_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHospitalization_kbnColumnNull()
            Me(Me.m_Medical_examTable.Hospitalization_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDonor_kbnColumnNull()
            Me(Me.m_Medical_examTable.Donor_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKensa_kbnColumnNull()
            Me(Me.m_Medical_examTable.Kensa_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKensagroup_kbnColumnNull()
            Me(Me.m_Medical_examTable.Kensagroup_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTeigentaisyo_kbnColumnNull()
            Me(Me.m_Medical_examTable.Teigentaisyo_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSekizuiyuhatuColumnNull()
            Me(Me.m_Medical_examTable.SekizuiyuhatuColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKeibuColumnNull()
            Me(Me.m_Medical_examTable.KeibuColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetZidouhougouColumnNull()
            Me(Me.m_Medical_examTable.ZidouhougouColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGairaikanrikasan_kbnColumnNull()
            Me(Me.m_Medical_examTable.Gairaikanrikasan_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOld_tensu_discriminationColumnNull()
            Me(Me.m_Medical_examTable.Old_tensu_discriminationColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOld_tensuColumnNull()
            Me(Me.m_Medical_examTable.Old_tensuColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKanjinamehenkou_kbColumnNull()
            Me(Me.m_Medical_examTable.Kanjinamehenkou_kbColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKananamehenkou_kbColumnNull()
            Me(Me.m_Medical_examTable.Kananamehenkou_kbColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKentaikensa_komentoColumnNull()
            Me(Me.m_Medical_examTable.Kentaikensa_komentoColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTusokukasantaisyogai_kbColumnNull()
            Me(Me.m_Medical_examTable.Tusokukasantaisyogai_kbColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHoukatu_kbColumnNull()
            Me(Me.m_Medical_examTable.Houkatu_kbColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTyoonpakasan_kbColumnNull()
            Me(Me.m_Medical_examTable.Tyoonpakasan_kbColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetNyuinkihon_kbColumnNull()
            Me(Me.m_Medical_examTable.Nyuinkihon_kbColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTensuransyukei_nyuinColumnNull()
            Me(Me.m_Medical_examTable.Tensuransyukei_nyuinColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetZidouColumnNull()
            Me(Me.m_Medical_examTable.ZidouColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKokuzi_kbn1ColumnNull()
            Me(Me.m_Medical_examTable.Kokuzi_kbn1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKokuzi_kbn2ColumnNull()
            Me(Me.m_Medical_examTable.Kokuzi_kbn2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetArea_kasanColumnNull()
            Me(Me.m_Medical_examTable.Area_kasanColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSickbed_kbnColumnNull()
            Me(Me.m_Medical_examTable.Sickbed_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu1ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu2ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu3ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu4ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu4Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu5ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu5Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu6ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu6Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu7ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu7Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu8ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu8Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu9ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu9Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetShisetu10ColumnNull()
            Me(Me.m_Medical_examTable.Shisetu10Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTyoonpagyokosekaiColumnNull()
            Me(Me.m_Medical_examTable.TyoonpagyokosekaiColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTankitaizai_opeColumnNull()
            Me(Me.m_Medical_examTable.Tankitaizai_opeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDental_kbnColumnNull()
            Me(Me.m_Medical_examTable.Dental_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCode_kigouColumnNull()
            Me(Me.m_Medical_examTable.Code_kigouColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKokuzi_kigouColumnNull()
            Me(Me.m_Medical_examTable.Kokuzi_kigouColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHenkou_dateColumnNull()
            Me(Me.m_Medical_examTable.Henkou_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHaishi_dateColumnNull()
            Me(Me.m_Medical_examTable.Haishi_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOrder_noColumnNull()
            Me(Me.m_Medical_examTable.Order_noColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCode_syouColumnNull()
            Me(Me.m_Medical_examTable.Code_syouColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCode_buColumnNull()
            Me(Me.m_Medical_examTable.Code_buColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKubun_bangoColumnNull()
            Me(Me.m_Medical_examTable.Kubun_bangoColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKubun_edabanColumnNull()
            Me(Me.m_Medical_examTable.Kubun_edabanColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPage_bangoColumnNull()
            Me(Me.m_Medical_examTable.Page_bangoColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKokuzi_syouColumnNull()
            Me(Me.m_Medical_examTable.Kokuzi_syouColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKokuzi_buColumnNull()
            Me(Me.m_Medical_examTable.Kokuzi_buColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKubun_bango2ColumnNull()
            Me(Me.m_Medical_examTable.Kubun_bango2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetKubun_edaban2ColumnNull()
            Me(Me.m_Medical_examTable.Kubun_edaban2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPage_bango2ColumnNull()
            Me(Me.m_Medical_examTable.Page_bango2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLower_age_kasan1ColumnNull()
            Me(Me.m_Medical_examTable.Lower_age_kasan1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpper_age_kasan1ColumnNull()
            Me(Me.m_Medical_examTable.Upper_age_kasan1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAgekasan_code_kasan1ColumnNull()
            Me(Me.m_Medical_examTable.Agekasan_code_kasan1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLower_age_kasan2ColumnNull()
            Me(Me.m_Medical_examTable.Lower_age_kasan2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpper_age_kasan2ColumnNull()
            Me(Me.m_Medical_examTable.Upper_age_kasan2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAgekasan_code_kasan2ColumnNull()
            Me(Me.m_Medical_examTable.Agekasan_code_kasan2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLower_age_kasan3ColumnNull()
            Me(Me.m_Medical_examTable.Lower_age_kasan3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpper_age_kasan3ColumnNull()
            Me(Me.m_Medical_examTable.Upper_age_kasan3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAgekasan_code_kasan3ColumnNull()
            Me(Me.m_Medical_examTable.Agekasan_code_kasan3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetLower_age_kasan4ColumnNull()
            Me(Me.m_Medical_examTable.Lower_age_kasan4Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpper_age_kasan4ColumnNull()
            Me(Me.m_Medical_examTable.Upper_age_kasan4Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAgekasan_code_kasan4ColumnNull()
            Me(Me.m_Medical_examTable.Agekasan_code_kasan4Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetIdoukanrenColumnNull()
            Me(Me.m_Medical_examTable.IdoukanrenColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_name_standardColumnNull()
            Me(Me.m_Medical_examTable.Medical_name_standardColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi2ColumnNull()
            Me(Me.m_Medical_examTable.Yobi2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi3ColumnNull()
            Me(Me.m_Medical_examTable.Yobi3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi4ColumnNull()
            Me(Me.m_Medical_examTable.Yobi4Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi5ColumnNull()
            Me(Me.m_Medical_examTable.Yobi5Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi6ColumnNull()
            Me(Me.m_Medical_examTable.Yobi6Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi7ColumnNull()
            Me(Me.m_Medical_examTable.Yobi7Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi8ColumnNull()
            Me(Me.m_Medical_examTable.Yobi8Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi9ColumnNull()
            Me(Me.m_Medical_examTable.Yobi9Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetYobi10ColumnNull()
            Me(Me.m_Medical_examTable.Yobi10Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Medical_examTable.Start_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Medical_examTable.End_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetHidden_flagColumnNull()
            Me(Me.m_Medical_examTable.Hidden_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetIkou_flagColumnNull()
            Me(Me.m_Medical_examTable.Ikou_flagColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Medical_examTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Medical_examTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Medical_examTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Medical_examTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Medical_examTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
