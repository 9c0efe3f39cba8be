' Exposes the column names of the accounting unit master as fixed strings through shared read-only
' properties, on a class that can be neither created nor inherited, so callers read
' Columns.Accounting_unit.Bank_name and get "Bank_name".
Imports System.Data.SqlClient

Namespace Columns
#Region " Accounting_unit "
    ''' <summary>
    ''' 計上単位マスタ
    ''' </summary>
    Public NotInheritable Class Accounting_unit
        ''' <summary>
        ''' Each field holds its own name without the m_ prefix. Shared initializers set all of them
        ''' once, before the class is first used.
        ''' </summary>
        Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
        Private Shared m_Accounting_unit_name As String = "Accounting_unit_name"
        Private Shared m_Representative_position As String = "Representative_position"
        Private Shared m_Representative_name As String = "Representative_name"
        Private Shared m_Zipcode As String = "Zipcode"
        Private Shared m_Address1 As String = "Address1"
        Private Shared m_Address2 As String = "Address2"
        Private Shared m_Phone As String = "Phone"
        Private Shared m_Bank_name As String = "Bank_name"
        Private Shared m_Branch_name As String = "Branch_name"
        ''' <summary>
        ''' Account_kbn, Account_number and Account_name are three separate strings. No field
        ''' combines or formats them.
        ''' </summary>
        Private Shared m_Account_kbn As String = "Account_kbn"
        Private Shared m_Account_number As String = "Account_number"
        Private Shared m_Account_name As String = "Account_name"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Expire_date As String = "Expire_date"
        Private Shared m_Short_name As String = "Short_name"
        ''' <summary>
        ''' The property returns only the name "Medical_no_header". No prefix is built or applied
        ''' here.
        ''' </summary>
        Private Shared m_Medical_no_header As String = "Medical_no_header"
        Private Shared m_Sales_target As String = "Sales_target"
        ''' <summary>
        ''' Base_id and the five audit names below it are spelled identically in Actions,
        ''' Advertise_cost, Agetbl, Agreement and App_control. Each class keeps its own copy, so
        ''' editing a literal here leaves the other classes unchanged.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' Being the only constructor and private, it blocks instances from outside. With
        ''' NotInheritable, callers must use the class name, as in Columns.Accounting_unit.Seq.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>計上単位ID</summary>
        Public Shared ReadOnly Property Accounting_unit_id As String
            Get
                ' The getter returns the field as initialized, since the class never reassigns it.
                ' Accounting_unit_id therefore yields "Accounting_unit_id", the same text as the
                ' field of that name in Accountline_pointhistory_view.
                Return m_Accounting_unit_id
            End Get
        End Property
        ''' <summary>計上単位名称</summary>
        Public Shared ReadOnly Property Accounting_unit_name As String
            Get
                Return m_Accounting_unit_name
            End Get
        End Property
        ''' <summary>代表者役職</summary>
        Public Shared ReadOnly Property Representative_position As String
            Get
                Return m_Representative_position
            End Get
        End Property
        ''' <summary>代表者名称</summary>
        Public Shared ReadOnly Property Representative_name As String
            Get
                Return m_Representative_name
            End Get
        End Property
        ''' <summary>郵便番号</summary>
        Public Shared ReadOnly Property Zipcode As String
            Get
                Return m_Zipcode
            End Get
        End Property
        ''' <summary>住所1</summary>
        Public Shared ReadOnly Property Address1 As String
            Get
                Return m_Address1
            End Get
        End Property
        ''' <summary>住所2</summary>
        Public Shared ReadOnly Property Address2 As String
            Get
                Return m_Address2
            End Get
        End Property
        ''' <summary>電話番号</summary>
        Public Shared ReadOnly Property Phone As String
            Get
                Return m_Phone
            End Get
        End Property
        ''' <summary>銀行名称</summary>
        Public Shared ReadOnly Property Bank_name As String
            Get
                Return m_Bank_name
            End Get
        End Property
        ''' <summary>支店名称</summary>
        Public Shared ReadOnly Property Branch_name As String
            Get
                Return m_Branch_name
            End Get
        End Property
        ''' <summary>口座区分</summary>
        Public Shared ReadOnly Property Account_kbn As String
            Get
                Return m_Account_kbn
            End Get
        End Property
        ''' <summary>口座番号</summary>
        Public Shared ReadOnly Property Account_number As String
            Get
                Return m_Account_number
            End Get
        End Property
        ''' <summary>口座名義</summary>
        Public Shared ReadOnly Property Account_name As String
            Get
                Return m_Account_name
            End Get
        End Property
        ''' <summary>表示順</summary>
        Public Shared ReadOnly Property Seq As String
            Get
                ' "Seq" is also the string behind Actions.Seq. The two are separate fields that
                ' happen to hold equal text.
                Return m_Seq
            End Get
        End Property
        ''' <summary>有効期限</summary>
        Public Shared ReadOnly Property Expire_date As String
            Get
                ' The class returns the name "Expire_date" only. No date is compared or validated.
                Return m_Expire_date
            End Get
        End Property
        ''' <summary>略名称</summary>
        Public Shared ReadOnly Property Short_name As String
            Get
                Return m_Short_name
            End Get
        End Property
        ''' <summary>診察券接頭辞</summary>
        Public Shared ReadOnly Property Medical_no_header As String
            Get
                Return m_Medical_no_header
            End Get
        End Property
        ''' <summary>売上目標</summary>
        Public Shared ReadOnly Property Sales_target As String
            Get
                Return m_Sales_target
            End Get
        End Property
        ''' <summary>拠点ID</summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>登録日時</summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>登録ユーザーID</summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>更新日時</summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>更新ユーザーID</summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>データ状態</summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                ' Unlike App_control, this summary lists no states, and the class checks no value.
                ' It hands out the name "Data_state" alone.
                Return m_Data_state
            End Get
        End Property
    End Class
#End Region
End Namespace
