' Holds one monthly sales-target record for an accounting unit as a plain data carrier derived
' from FENDAZA.Common.Model: a target amount, one reservation amount for each day number from 1 to
' 31, and the base, audit and state fields the other models also carry. Every property reads or
' writes its own private m_ field directly, with no validation, no computed values and no link
' between fields, so the object holds exactly what the caller or loader puts into it. PrimaryID,
' the one override, gives the base class the Sales_target_id value as the record's identity. No
' call order is required; any property may be read or set at any time after construction.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

''' <summary>
''' Serializable lets the .NET runtime serializers copy the object through its private fields, so
''' adding, renaming or retyping an m_ field changes the serialized shape. DataObject marks the
''' class for designer tools such as ObjectDataSource as a bindable data object.
''' </summary>
<Serializable()> <DataObject()> _
Public Class Sales_target

Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Backing store for the key; it stays 0 until set, so a new, unsaved instance reports
    ''' PrimaryID 0.
    ''' </summary>
    Private m_Sales_target_id As Integer
    Private m_Accounting_unit_id As Integer
    ''' <summary>
    ''' Month is kept as free text; nothing here parses it or checks it against the day fields, so
    ''' its format is fixed only by the code that fills and reads it.
    ''' </summary>
    Private m_Month As String
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact, so a target of 1234.56 is stored as exactly 1234.56,
    ''' and sums of day amounts don't pick up binary rounding drift.
    ''' </summary>
    Private m_Sales_target_amount As Decimal
    ''' <summary>
    ''' The 31 day amounts are separate scalars, not an array, so code that walks the days must
    ''' reach each one by name, for example by building "Reservation_amount_day" &amp; n for n from
    ''' 1 to 31 and using reflection. Every record carries all 31 whatever Month holds, and a day
    ''' that is never set stays at 0D.
    ''' </summary>
    Private m_Reservation_amount_day1 As Decimal
    Private m_Reservation_amount_day2 As Decimal
    Private m_Reservation_amount_day3 As Decimal
    Private m_Reservation_amount_day4 As Decimal
    Private m_Reservation_amount_day5 As Decimal
    Private m_Reservation_amount_day6 As Decimal
    Private m_Reservation_amount_day7 As Decimal
    Private m_Reservation_amount_day8 As Decimal
    Private m_Reservation_amount_day9 As Decimal
    Private m_Reservation_amount_day10 As Decimal
    Private m_Reservation_amount_day11 As Decimal
    Private m_Reservation_amount_day12 As Decimal
    Private m_Reservation_amount_day13 As Decimal
    Private m_Reservation_amount_day14 As Decimal
    Private m_Reservation_amount_day15 As Decimal
    Private m_Reservation_amount_day16 As Decimal
    Private m_Reservation_amount_day17 As Decimal
    Private m_Reservation_amount_day18 As Decimal
    Private m_Reservation_amount_day19 As Decimal
    Private m_Reservation_amount_day20 As Decimal
    Private m_Reservation_amount_day21 As Decimal
    Private m_Reservation_amount_day22 As Decimal
    Private m_Reservation_amount_day23 As Decimal
    Private m_Reservation_amount_day24 As Decimal
    Private m_Reservation_amount_day25 As Decimal
    Private m_Reservation_amount_day26 As Decimal
    Private m_Reservation_amount_day27 As Decimal
    Private m_Reservation_amount_day28 As Decimal
    Private m_Reservation_amount_day29 As Decimal
    Private m_Reservation_amount_day30 As Decimal
    Private m_Reservation_amount_day31 As Decimal
    ''' <summary>
    ''' Base_id and the create and update fields below are plain values; nothing in this class
    ''' stamps dates or user ids, so the caller must set them before the record is stored.
    ''' </summary>
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' An enum field defaults to zero, so Data_state starts as whichever Enums.DataState member has
    ''' the numeric value 0.
    ''' </summary>
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' Leaves every field at its type default: Integers and Decimals 0, Month Nothing, dates
    ''' Date.MinValue and Data_state its zero member. Loaders and binding tools need this
    ''' parameterless form to create an instance and then set properties one at a time.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal sales_target_id As Integer, _
                   ByVal accounting_unit_id As Integer, _
                   ByVal month As String, _
                   ByVal sales_target_amount As Decimal, _
                   ByVal reservation_amount_day1 As Decimal, _
                   ByVal reservation_amount_day2 As Decimal, _
                   ByVal reservation_amount_day3 As Decimal, _
                   ByVal reservation_amount_day4 As Decimal, _
                   ByVal reservation_amount_day5 As Decimal, _
                   ByVal reservation_amount_day6 As Decimal, _
                   ByVal reservation_amount_day7 As Decimal, _
                   ByVal reservation_amount_day8 As Decimal, _
                   ByVal reservation_amount_day9 As Decimal, _
                   ByVal reservation_amount_day10 As Decimal, _
                   ByVal reservation_amount_day11 As Decimal, _
                   ByVal reservation_amount_day12 As Decimal, _
                   ByVal reservation_amount_day13 As Decimal, _
                   ByVal reservation_amount_day14 As Decimal, _
                   ByVal reservation_amount_day15 As Decimal, _
                   ByVal reservation_amount_day16 As Decimal, _
                   ByVal reservation_amount_day17 As Decimal, _
                   ByVal reservation_amount_day18 As Decimal, _
                   ByVal reservation_amount_day19 As Decimal, _
                   ByVal reservation_amount_day20 As Decimal, _
                   ByVal reservation_amount_day21 As Decimal, _
                   ByVal reservation_amount_day22 As Decimal, _
                   ByVal reservation_amount_day23 As Decimal, _
                   ByVal reservation_amount_day24 As Decimal, _
                   ByVal reservation_amount_day25 As Decimal, _
                   ByVal reservation_amount_day26 As Decimal, _
                   ByVal reservation_amount_day27 As Decimal, _
                   ByVal reservation_amount_day28 As Decimal, _
                   ByVal reservation_amount_day29 As Decimal, _
                   ByVal reservation_amount_day30 As Decimal, _
                   ByVal reservation_amount_day31 As Decimal, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As Enums.DataState)


    End Sub

    ''' <summary>
    ''' DataObjectField(True, True, False) tells data-binding tools that this property is the
    ''' primary key, is an identity value produced by the store and is not nullable. It is metadata
    ''' only and enforces none of these at run time. Without an access modifier, the property is
    ''' Public by VB default.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Property Sales_target_id() As Integer
        Get
            Return m_Sales_target_id
        End Get
        Set(ByVal Value As Integer)
            m_Sales_target_id = Value
        End Set
    End Property

    Public Property Accounting_unit_id() As Integer
        Get
            Return m_Accounting_unit_id
        End Get
        Set(ByVal Value As Integer)
            m_Accounting_unit_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any string, including Nothing and the empty string, and stores it unchanged.
    ''' </summary>
    Public Property Month() As String
        Get
            Return m_Month
        End Get
        Set(ByVal Value As String)
            m_Month = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores the value as given; zero or negative targets are not rejected here.
    ''' </summary>
    Public Property Sales_target_amount() As Decimal
        Get
            Return m_Sales_target_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Sales_target_amount = Value
        End Set
    End Property

    ''' <summary>
    ''' Day 1 of the 31 per-day amounts. Like the others, it stores the value unchanged and never
    ''' feeds Sales_target_amount, so any comparison of days with the target is worked out by the
    ''' caller: days 1 to 3 set to 100, 200 and 300 give 600 only when the caller adds them.
    ''' </summary>
    Public Property Reservation_amount_day1() As Decimal
        Get
            Return m_Reservation_amount_day1
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day1 = Value
        End Set
    End Property

    Public Property Reservation_amount_day2() As Decimal
        Get
            Return m_Reservation_amount_day2
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day2 = Value
        End Set
    End Property

    Public Property Reservation_amount_day3() As Decimal
        Get
            Return m_Reservation_amount_day3
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day3 = Value
        End Set
    End Property

    Public Property Reservation_amount_day4() As Decimal
        Get
            Return m_Reservation_amount_day4
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day4 = Value
        End Set
    End Property

    Public Property Reservation_amount_day5() As Decimal
        Get
            Return m_Reservation_amount_day5
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day5 = Value
        End Set
    End Property

    Public Property Reservation_amount_day6() As Decimal
        Get
            Return m_Reservation_amount_day6
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day6 = Value
        End Set
    End Property

    Public Property Reservation_amount_day7() As Decimal
        Get
            Return m_Reservation_amount_day7
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day7 = Value
        End Set
    End Property

    Public Property Reservation_amount_day8() As Decimal
        Get
            Return m_Reservation_amount_day8
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day8 = Value
        End Set
    End Property

    Public Property Reservation_amount_day9() As Decimal
        Get
            Return m_Reservation_amount_day9
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day9 = Value
        End Set
    End Property

    Public Property Reservation_amount_day10() As Decimal
        Get
            Return m_Reservation_amount_day10
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day10 = Value
        End Set
    End Property

    Public Property Reservation_amount_day11() As Decimal
        Get
            Return m_Reservation_amount_day11
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day11 = Value
        End Set
    End Property

    Public Property Reservation_amount_day12() As Decimal
        Get
            Return m_Reservation_amount_day12
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day12 = Value
        End Set
    End Property

    Public Property Reservation_amount_day13() As Decimal
        Get
            Return m_Reservation_amount_day13
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day13 = Value
        End Set
    End Property

    Public Property Reservation_amount_day14() As Decimal
        Get
            Return m_Reservation_amount_day14
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day14 = Value
        End Set
    End Property

    Public Property Reservation_amount_day15() As Decimal
        Get
            Return m_Reservation_amount_day15
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day15 = Value
        End Set
    End Property

    Public Property Reservation_amount_day16() As Decimal
        Get
            Return m_Reservation_amount_day16
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day16 = Value
        End Set
    End Property

    Public Property Reservation_amount_day17() As Decimal
        Get
            Return m_Reservation_amount_day17
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day17 = Value
        End Set
    End Property

    Public Property Reservation_amount_day18() As Decimal
        Get
            Return m_Reservation_amount_day18
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day18 = Value
        End Set
    End Property

    Public Property Reservation_amount_day19() As Decimal
        Get
            Return m_Reservation_amount_day19
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day19 = Value
        End Set
    End Property

    Public Property Reservation_amount_day20() As Decimal
        Get
            Return m_Reservation_amount_day20
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day20 = Value
        End Set
    End Property

    Public Property Reservation_amount_day21() As Decimal
        Get
            Return m_Reservation_amount_day21
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day21 = Value
        End Set
    End Property

    Public Property Reservation_amount_day22() As Decimal
        Get
            Return m_Reservation_amount_day22
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day22 = Value
        End Set
    End Property

    Public Property Reservation_amount_day23() As Decimal
        Get
            Return m_Reservation_amount_day23
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day23 = Value
        End Set
    End Property

    Public Property Reservation_amount_day24() As Decimal
        Get
            Return m_Reservation_amount_day24
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day24 = Value
        End Set
    End Property

    Public Property Reservation_amount_day25() As Decimal
        Get
            Return m_Reservation_amount_day25
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day25 = Value
        End Set
    End Property

    Public Property Reservation_amount_day26() As Decimal
        Get
            Return m_Reservation_amount_day26
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day26 = Value
        End Set
    End Property

    Public Property Reservation_amount_day27() As Decimal
        Get
            Return m_Reservation_amount_day27
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day27 = Value
        End Set
    End Property

    Public Property Reservation_amount_day28() As Decimal
        Get
            Return m_Reservation_amount_day28
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day28 = Value
        End Set
    End Property

    Public Property Reservation_amount_day29() As Decimal
        Get
            Return m_Reservation_amount_day29
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day29 = Value
        End Set
    End Property

    Public Property Reservation_amount_day30() As Decimal
        Get
            Return m_Reservation_amount_day30
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day30 = Value
        End Set
    End Property

    ''' <summary>
    ''' Day 31 exists on every record, and nothing here compares it with Month; a value stored here
    ''' is kept and serialized whatever Month holds.
    ''' </summary>
    Public Property Reservation_amount_day31() As Decimal
        Get
            Return m_Reservation_amount_day31
        End Get
        Set(ByVal Value As Decimal)
            m_Reservation_amount_day31 = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so Create_date can't be Nothing; an unset date reads as Date.MinValue,
    ''' which callers can test for to spot a record that was never stamped.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting other properties never changes Data_state, so code that edits fields must update
    ''' this value itself if the state is to reflect the edit.
    ''' </summary>
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base Model member with the same field the Sales_target_id property uses, so
    ''' the two always agree: after Sales_target_id = 42, PrimaryID returns 42.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Sales_target_id
        End Get
    End Property

End Class
End Namespace
