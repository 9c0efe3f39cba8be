' Business-layer Staff_shift holds a Month string, a Staff_id, a Data_id and thirty-one numbered
' Shift_id slots, alongside the usual audit fields and Data_state. Instances are built empty, from
' forty explicit values, or from a Schema Staff_shiftRow, and each path copies fields one to one.
' The slots are fixed properties, so code that walks them must name each one; no method here maps
' a slot number to its property.
Namespace Business

    Public Class Staff_shift

#Region " Declarations "
        Inherits FENDAZA.Models.Staff_shift

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Leaves all forty properties at base defaults because InitializeClass has no body.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Takes month as a String, not a DateTime, so its format is whatever the caller supplies
        ''' and nothing here parses or checks it. With forty positional parameters, a shift swapped
        ''' between two slots still compiles, because every slot is an Integer.
        ''' </summary>
        Public Sub New( _
           ByVal month As String, _
           ByVal data_id As Integer, _
           ByVal staff_id As Integer, _
           ByVal shift_id_1 As Integer, _
           ByVal shift_id_2 As Integer, _
           ByVal shift_id_3 As Integer, _
           ByVal shift_id_4 As Integer, _
           ByVal shift_id_5 As Integer, _
           ByVal shift_id_6 As Integer, _
           ByVal shift_id_7 As Integer, _
           ByVal shift_id_8 As Integer, _
           ByVal shift_id_9 As Integer, _
           ByVal shift_id_10 As Integer, _
           ByVal shift_id_11 As Integer, _
           ByVal shift_id_12 As Integer, _
           ByVal shift_id_13 As Integer, _
           ByVal shift_id_14 As Integer, _
           ByVal shift_id_15 As Integer, _
           ByVal shift_id_16 As Integer, _
           ByVal shift_id_17 As Integer, _
           ByVal shift_id_18 As Integer, _
           ByVal shift_id_19 As Integer, _
           ByVal shift_id_20 As Integer, _
           ByVal shift_id_21 As Integer, _
           ByVal shift_id_22 As Integer, _
           ByVal shift_id_23 As Integer, _
           ByVal shift_id_24 As Integer, _
           ByVal shift_id_25 As Integer, _
           ByVal shift_id_26 As Integer, _
           ByVal shift_id_27 As Integer, _
           ByVal shift_id_28 As Integer, _
           ByVal shift_id_29 As Integer, _
           ByVal shift_id_30 As Integer, _
           ByVal shift_id_31 As Integer, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Month = month
           Me.Data_id = data_id
           Me.Staff_id = staff_id
           ' Slot n receives shift_id_n, for example shift_id_31 lands in Shift_id_31, and all
           ' thirty-one slots are set whatever the Month value; no slot is cleared or checked
           ' against the month.
           Me.Shift_id_1 = shift_id_1
           Me.Shift_id_2 = shift_id_2
           Me.Shift_id_3 = shift_id_3
           Me.Shift_id_4 = shift_id_4
           Me.Shift_id_5 = shift_id_5
           Me.Shift_id_6 = shift_id_6
           Me.Shift_id_7 = shift_id_7
           Me.Shift_id_8 = shift_id_8
           Me.Shift_id_9 = shift_id_9
           Me.Shift_id_10 = shift_id_10
           Me.Shift_id_11 = shift_id_11
           Me.Shift_id_12 = shift_id_12
           Me.Shift_id_13 = shift_id_13
           Me.Shift_id_14 = shift_id_14
           Me.Shift_id_15 = shift_id_15
           Me.Shift_id_16 = shift_id_16
           Me.Shift_id_17 = shift_id_17
           Me.Shift_id_18 = shift_id_18
           Me.Shift_id_19 = shift_id_19
           Me.Shift_id_20 = shift_id_20
           Me.Shift_id_21 = shift_id_21
           Me.Shift_id_22 = shift_id_22
           Me.Shift_id_23 = shift_id_23
           Me.Shift_id_24 = shift_id_24
           Me.Shift_id_25 = shift_id_25
           Me.Shift_id_26 = shift_id_26
           Me.Shift_id_27 = shift_id_27
           Me.Shift_id_28 = shift_id_28
           Me.Shift_id_29 = shift_id_29
           Me.Shift_id_30 = shift_id_30
           Me.Shift_id_31 = shift_id_31
           ' The audit fields follow the slots unchanged, with Data_state taken as the DataState
           ' enum.
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Copies the same forty columns from the row; a Nothing row fails on the first read, and
        ''' InitializeClass is not called on this path.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Staff_shiftRow)

           Me.Month = row.Month
           Me.Data_id = row.Data_id
           Me.Staff_id = row.Staff_id
           ' Each Shift_id column is read in slot order, 1 through 31, into the property with the
           ' same number.
           Me.Shift_id_1 = row.Shift_id_1
           Me.Shift_id_2 = row.Shift_id_2
           Me.Shift_id_3 = row.Shift_id_3
           Me.Shift_id_4 = row.Shift_id_4
           Me.Shift_id_5 = row.Shift_id_5
           Me.Shift_id_6 = row.Shift_id_6
           Me.Shift_id_7 = row.Shift_id_7
           Me.Shift_id_8 = row.Shift_id_8
           Me.Shift_id_9 = row.Shift_id_9
           Me.Shift_id_10 = row.Shift_id_10
           Me.Shift_id_11 = row.Shift_id_11
           Me.Shift_id_12 = row.Shift_id_12
           Me.Shift_id_13 = row.Shift_id_13
           Me.Shift_id_14 = row.Shift_id_14
           Me.Shift_id_15 = row.Shift_id_15
           Me.Shift_id_16 = row.Shift_id_16
           Me.Shift_id_17 = row.Shift_id_17
           Me.Shift_id_18 = row.Shift_id_18
           Me.Shift_id_19 = row.Shift_id_19
           Me.Shift_id_20 = row.Shift_id_20
           Me.Shift_id_21 = row.Shift_id_21
           Me.Shift_id_22 = row.Shift_id_22
           Me.Shift_id_23 = row.Shift_id_23
           Me.Shift_id_24 = row.Shift_id_24
           Me.Shift_id_25 = row.Shift_id_25
           Me.Shift_id_26 = row.Shift_id_26
           Me.Shift_id_27 = row.Shift_id_27
           Me.Shift_id_28 = row.Shift_id_28
           Me.Shift_id_29 = row.Shift_id_29
           Me.Shift_id_30 = row.Shift_id_30
           Me.Shift_id_31 = row.Shift_id_31
           Me.Base_id = row.Base_id
           Me.Create_date = row.Create_date
           Me.Create_user_id = row.Create_user_id
           Me.Update_date = row.Update_date
           Me.Update_user_id = row.Update_user_id
           Me.Data_state = row.Data_state

        End Sub


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
