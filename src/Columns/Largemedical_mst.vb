' Gives the Largemedical_mst table's column names as shared read-only properties, each returning
' its own name as a fixed string from a private shared field. Unlike the other classes in this
' namespace, it has no Base_id. Its common names start at Create_date, so code that adds Base_id
' to every table's query cannot take that name from this class.
Namespace Columns
    ''' <summary>Largemedical_mstテーブル</summary>
    Public NotInheritable Class Largemedical_mst

        ''' <summary>
        ''' A private constructor on a NotInheritable class leaves only the shared members usable.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Largemedical_id() As String
            Get
                Return m_Largemedical_id
            End Get
        End Property
        Private Shared m_Largemedical_id As String = "Largemedical_id"

        Public Shared ReadOnly Property Largemedical_name() As String
            Get
                Return m_Largemedical_name
            End Get
        End Property
        Private Shared m_Largemedical_name As String = "Largemedical_name"

        ''' <summary>
        ''' Calc_kbn and Age_kbn are returned exactly as spelled. This class gives only their names
        ''' and no value ranges.
        ''' </summary>
        Public Shared ReadOnly Property Calc_kbn() As String
            Get
                Return m_Calc_kbn
            End Get
        End Property
        Private Shared m_Calc_kbn As String = "Calc_kbn"

        Public Shared ReadOnly Property Age_kbn() As String
            Get
                Return m_Age_kbn
            End Get
        End Property
        Private Shared m_Age_kbn As String = "Age_kbn"

        ''' <summary>
        ''' Fixed_amount, Amount1, Amount2 and Many_amount are four distinct names. Choosing among
        ''' them is left to the callers, since this class only supplies the strings.
        ''' </summary>
        Public Shared ReadOnly Property Fixed_amount() As String
            Get
                Return m_Fixed_amount
            End Get
        End Property
        Private Shared m_Fixed_amount As String = "Fixed_amount"

        Public Shared ReadOnly Property Amount1() As String
            Get
                Return m_Amount1
            End Get
        End Property
        Private Shared m_Amount1 As String = "Amount1"

        Public Shared ReadOnly Property Amount2() As String
            Get
                Return m_Amount2
            End Get
        End Property
        Private Shared m_Amount2 As String = "Amount2"

        Public Shared ReadOnly Property Many_amount() As String
            Get
                Return m_Many_amount
            End Get
        End Property
        Private Shared m_Many_amount As String = "Many_amount"

        ''' <summary>
        ''' Start_date and End_date form a pair of names. Nothing here links them or checks their
        ''' order.
        ''' </summary>
        Public Shared ReadOnly Property Start_date() As String
            Get
                Return m_Start_date
            End Get
        End Property
        Private Shared m_Start_date As String = "Start_date"

        Public Shared ReadOnly Property End_date() As String
            Get
                Return m_End_date
            End Get
        End Property
        Private Shared m_End_date As String = "End_date"

        ''' <summary>
        ''' "User_flg" is returned as written, without expanding the abbreviation.
        ''' </summary>
        Public Shared ReadOnly Property User_flg() As String
            Get
                Return m_User_flg
            End Get
        End Property
        Private Shared m_User_flg As String = "User_flg"

        ''' <summary>
        ''' Create_date follows User_flg directly because this class has no Base_id property.
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Private Shared m_Create_date As String = "Create_date"

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Private Shared m_Create_user_id As String = "Create_user_id"

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Private Shared m_Update_date As String = "Update_date"

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Private Shared m_Update_user_id As String = "Update_user_id"

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
