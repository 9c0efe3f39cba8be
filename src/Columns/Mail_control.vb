Namespace Columns
    ''' <summary>Mail_controlテーブル</summary>
    Public NotInheritable Class Mail_control

        ''' <summary>
        ''' The private constructor prevents instances. The class only holds Shared names.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Mail_react and Mail_react_view use this same string for Mail_control_id.
        ''' </summary>
        Public Shared ReadOnly Property Mail_control_id() As String
            Get
                Return m_Mail_control_id
            End Get
        End Property
        Private Shared m_Mail_control_id As String = "Mail_control_id"

        Public Shared ReadOnly Property From_address() As String
            Get
                ' The text is "From_address". No other name in this class contains address.
                Return m_From_address
            End Get
        End Property
        Private Shared m_From_address As String = "From_address"

        Public Shared ReadOnly Property Subject() As String
            Get
                Return m_Subject
            End Get
        End Property
        ''' <summary>
        ''' Subject and Body equal their property names with no prefix. On their own they carry no
        ''' hint of the Mail_control class.
        ''' </summary>
        Private Shared m_Subject As String = "Subject"

        Public Shared ReadOnly Property Body() As String
            Get
                Return m_Body
            End Get
        End Property
        Private Shared m_Body As String = "Body"

        ''' <summary>
        ''' Send_kbn and Send_date belong to this class. Mail_react instead has Send_state, which is
        ''' a different name.
        ''' </summary>
        Public Shared ReadOnly Property Send_kbn() As String
            Get
                Return m_Send_kbn
            End Get
        End Property
        ''' <summary>
        ''' Send_kbn keeps the kbn suffix also seen in Introduction_template's Name_title_kbn.
        ''' </summary>
        Private Shared m_Send_kbn As String = "Send_kbn"

        Public Shared ReadOnly Property Send_date() As String
            Get
                Return m_Send_date
            End Get
        End Property
        ''' <summary>
        ''' Send_date, Create_date and Update_date all end in _date but are three separate names.
        ''' </summary>
        Private Shared m_Send_date As String = "Send_date"

        ''' <summary>
        ''' The audit names from Base_id onward match those in Mail_react.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' Base_id and the five names after it match, string for string, the audit names of
        ''' Introduction_template, Kwdidx_l1 and Letter.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"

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
        ''' <summary>
        ''' The backing field is Private Shared without ReadOnly, so only code inside this class
        ''' could reassign it. None of the members in this class do.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
