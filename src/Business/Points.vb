' Holds a points record by inheriting all of its properties from Models.Points and adding only
' three ways to fill them. The parameterless constructor returns an object with nothing copied in,
' the long value constructor takes every property as a positional argument, and the row
' constructor copies each column of a Schema.PointsRow. Both filling constructors assign the same
' properties in the same order: identifiers and dates, rates and kinds, introduce and birth-month
' settings, ten visit-time pairs, free messages, then base, audit fields and Data_state. Instances
' share no state and need no call order beyond construction.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
''' <summary>
''' No properties are declared here, so a column added to Models.Points is filled only if both
''' filling constructors are extended too; otherwise it keeps whatever the base class gives it.
''' </summary>
Public Class Points
    Inherits Models.Points

    ''' <summary>
    ''' This is the only constructor that runs InitializeClass, and it does so after the explicit
    ''' MyBase.New call.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Assigns each argument straight to its property, with no validation or conversion. Many
    ''' adjacent parameters share a type, such as the four Decimal rates and the twenty visit-time
    ''' Strings, so an argument in the wrong slot compiles and is stored silently. With no explicit
    ''' MyBase.New, Visual Basic runs the parameterless base constructor first, and InitializeClass
    ''' is not called.
    ''' </summary>
    Public Sub New(ByVal points_id As Integer, ByVal start_date As Date, ByVal end_date As Date, ByVal tax_kbn As TaxKbn, ByVal cash_rate As Decimal, ByVal bank_rate As Decimal, ByVal card_rate As Decimal, ByVal goods_rate As Decimal, ByVal decimals_kbn As DecimalsKbn, ByVal transfer As Decimal, ByVal expire_kbn As ExpireKbn, ByVal expire_month As Integer, ByVal member_init_flag As Boolean, ByVal display_date_kbn As PointDisplayDate, ByVal point_introduce As Decimal, ByVal introduce_flag As Boolean, ByVal amount As Decimal, ByVal message1 As String, ByVal message2 As String, ByVal message3 As String, ByVal birthmonth_flag As Boolean, ByVal birthmonth_cnt As Integer, ByVal birthmonth_kbn As PointBirthmonth, ByVal point_birthmonth As Decimal, ByVal birthmonth_rate As Decimal, ByVal visit_time_from1 As String, ByVal visit_time_to1 As String, ByVal visit_time_from2 As String, ByVal visit_time_to2 As String, ByVal visit_time_from3 As String, ByVal visit_time_to3 As String, ByVal visit_time_from4 As String, ByVal visit_time_to4 As String, ByVal visit_time_from5 As String, ByVal visit_time_to5 As String, ByVal visit_time_from6 As String, ByVal visit_time_to6 As String, ByVal visit_time_from7 As String, ByVal visit_time_to7 As String, ByVal visit_time_from8 As String, ByVal visit_time_to8 As String, ByVal visit_time_from9 As String, ByVal visit_time_to9 As String, ByVal visit_time_from10 As String, ByVal visit_time_to10 As String, ByVal freemessage1 As String, ByVal freemessage2 As String, ByVal freemessage3 As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        Me.Points_id = points_id
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Tax_kbn = tax_kbn
        ' The four rates are copied as passed; nothing here limits their range or relates them to
        ' Decimals_kbn.
        Me.Cash_rate = cash_rate
        Me.Bank_rate = bank_rate
        Me.Card_rate = card_rate
        Me.Goods_rate = goods_rate
        Me.Decimals_kbn = decimals_kbn
        Me.Transfer = transfer
        Me.Expire_kbn = expire_kbn
        Me.Expire_month = expire_month
        Me.Member_init_flag = member_init_flag
        Me.Display_date_kbn = display_date_kbn
        Me.Point_introduce = point_introduce
        Me.Introduce_flag = introduce_flag
        Me.Amount = amount
        Me.Message1 = message1
        Me.Message2 = message2
        Me.Message3 = message3
        Me.Birthmonth_flag = birthmonth_flag
        Me.Birthmonth_cnt = birthmonth_cnt
        Me.Birthmonth_kbn = birthmonth_kbn
        Me.Point_birthmonth = point_birthmonth
        Me.Birthmonth_rate = birthmonth_rate
        ' The ten visit-time windows are from/to String pairs stored without parsing, so an empty
        ' string, or a pair whose from is later than its to, is kept unchanged.
        Me.Visit_time_from1 = visit_time_from1
        Me.Visit_time_to1 = visit_time_to1
        Me.Visit_time_from2 = visit_time_from2
        Me.Visit_time_to2 = visit_time_to2
        Me.Visit_time_from3 = visit_time_from3
        Me.Visit_time_to3 = visit_time_to3
        Me.Visit_time_from4 = visit_time_from4
        Me.Visit_time_to4 = visit_time_to4
        Me.Visit_time_from5 = visit_time_from5
        Me.Visit_time_to5 = visit_time_to5
        Me.Visit_time_from6 = visit_time_from6
        Me.Visit_time_to6 = visit_time_to6
        Me.Visit_time_from7 = visit_time_from7
        Me.Visit_time_to7 = visit_time_to7
        Me.Visit_time_from8 = visit_time_from8
        Me.Visit_time_to8 = visit_time_to8
        Me.Visit_time_from9 = visit_time_from9
        Me.Visit_time_to9 = visit_time_to9
        Me.Visit_time_from10 = visit_time_from10
        Me.Visit_time_to10 = visit_time_to10
        Me.Freemessage1 = freemessage1
        Me.Freemessage2 = freemessage2
        Me.Freemessage3 = freemessage3
        Me.Base_id = base_id
        ' Creation and update stamps come from the caller rather than the clock, so this
        ' constructor can rebuild an existing record exactly as it was stored.
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies each row column into the matching property, in the same order as the value
    ''' constructor. A Nothing row fails with NullReferenceException on the first read, and if any
    ''' column read throws, construction stops and no object reaches the caller.
    ''' </summary>
    Public Sub New(ByVal row As Schema.PointsRow)
        Me.Points_id = row.Points_id
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Tax_kbn = row.Tax_kbn
        Me.Cash_rate = row.Cash_rate
        Me.Bank_rate = row.Bank_rate
        Me.Card_rate = row.Card_rate
        Me.Goods_rate = row.Goods_rate
        Me.Decimals_kbn = row.Decimals_kbn
        Me.Transfer = row.Transfer
        Me.Expire_kbn = row.Expire_kbn
        Me.Expire_month = row.Expire_month
        Me.Member_init_flag = row.Member_init_flag
        Me.Display_date_kbn = row.Display_date_kbn
        Me.Point_introduce = row.Point_introduce
        Me.Introduce_flag = row.Introduce_flag
        Me.Amount = row.Amount
        Me.Message1 = row.Message1
        Me.Message2 = row.Message2
        Me.Message3 = row.Message3
        Me.Birthmonth_flag = row.Birthmonth_flag
        Me.Birthmonth_cnt = row.Birthmonth_cnt
        Me.Birthmonth_kbn = row.Birthmonth_kbn
        Me.Point_birthmonth = row.Point_birthmonth
        Me.Birthmonth_rate = row.Birthmonth_rate
        Me.Visit_time_from1 = row.Visit_time_from1
        Me.Visit_time_to1 = row.Visit_time_to1
        Me.Visit_time_from2 = row.Visit_time_from2
        Me.Visit_time_to2 = row.Visit_time_to2
        Me.Visit_time_from3 = row.Visit_time_from3
        Me.Visit_time_to3 = row.Visit_time_to3
        Me.Visit_time_from4 = row.Visit_time_from4
        Me.Visit_time_to4 = row.Visit_time_to4
        Me.Visit_time_from5 = row.Visit_time_from5
        Me.Visit_time_to5 = row.Visit_time_to5
        Me.Visit_time_from6 = row.Visit_time_from6
        Me.Visit_time_to6 = row.Visit_time_to6
        Me.Visit_time_from7 = row.Visit_time_from7
        Me.Visit_time_to7 = row.Visit_time_to7
        Me.Visit_time_from8 = row.Visit_time_from8
        Me.Visit_time_to8 = row.Visit_time_to8
        Me.Visit_time_from9 = row.Visit_time_from9
        Me.Visit_time_to9 = row.Visit_time_to9
        Me.Visit_time_from10 = row.Visit_time_from10
        Me.Visit_time_to10 = row.Visit_time_to10
        Me.Freemessage1 = row.Freemessage1
        Me.Freemessage2 = row.Freemessage2
        Me.Freemessage3 = row.Freemessage3
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' This empty hook is run by the parameterless constructor only, so setup placed here would not
    ''' apply to objects built from values or rows.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
