' Holds the field names for the v_line_s set, each exposed as a Shared read-only property that
' returns a string equal to its name. Compared with Medicalcard_v_line, it adds Color and drops
' Register_date, Talk and Staff, so code moved between the two must check each member it uses.
Namespace Columns
    Public NotInheritable Class Medicalcard_v_line_s
        ''' <summary>
        ''' Blocks construction; together with NotInheritable, this leaves the class working only as
        ''' a holder of Shared names.
        ''' </summary>
        Private Sub New()
        End Sub
        Private Shared m_Medicalcard_v_line_s_id As String = "Medicalcard_v_line_s_id"
        Public Shared ReadOnly Property Medicalcard_v_line_s_id() As String
            Get
                Return m_Medicalcard_v_line_s_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Surgery_date As String = "Surgery_date"
        Public Shared ReadOnly Property Surgery_date() As String
            Get
                Return m_Surgery_date
            End Get
        End Property
        Private Shared m_Surgery_name As String = "Surgery_name"
        Public Shared ReadOnly Property Surgery_name() As String
            Get
                Return m_Surgery_name
            End Get
        End Property
        Private Shared m_Dr As String = "Dr"
        Public Shared ReadOnly Property Dr() As String
            Get
                Return m_Dr
            End Get
        End Property
        Private Shared m_Ns As String = "Ns"
        Public Shared ReadOnly Property Ns() As String
            Get
                Return m_Ns
            End Get
        End Property
        ''' <summary>
        ''' Color is the one name here that Medicalcard_v_line does not have, so a caller that
        ''' builds the same name list for both classes has to leave it out for the other one.
        ''' </summary>
        Private Shared m_Color As String = "Color"
        Public Shared ReadOnly Property Color() As String
            Get
                Return m_Color
            End Get
        End Property
        ''' <summary>
        ''' Seq is spelled the same in most classes under Columns, but each class returns it from
        ''' its own field. Medicalcard_v_line_s.Seq and Medicalrecord.Seq are therefore separate
        ''' strings with equal text.
        ''' </summary>
        Private Shared m_Seq As String = "Seq"
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Base_id As String = "Base_id"
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Private Shared m_Create_date As String = "Create_date"
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Private Shared m_Create_user_id As String = "Create_user_id"
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Private Shared m_Update_date As String = "Update_date"
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Private Shared m_Update_user_id As String = "Update_user_id"
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>
        ''' Data_state ends the list. Adding a name means adding both a private Shared string and a
        ''' matching property, because the field alone cannot be reached from outside the class.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
