' Supplies the field names for the v_line set as Shared read-only string properties, each
' returning its own name as text. It shares Patient_id, Surgery_date, Surgery_name, Dr, Ns, Seq
' and the six closing names with Medicalcard_v_line_s. It also adds Register_date, Talk and Staff
' and lacks Color, so the two classes cannot stand in for each other. Every value comes from a
' private Shared field that nothing in the class reassigns.
Namespace Columns
    Public NotInheritable Class Medicalcard_v_line
        ''' <summary>
        ''' Private, so no instance can be made; all members are Shared and are reached through the
        ''' class name, as in Columns.Medicalcard_v_line.Talk.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' The key name includes the class name, so it differs from Medicalcard_v_line_s_id even
        ''' though most other names match across the two classes.
        ''' </summary>
        Private Shared m_Medicalcard_v_line_id As String = "Medicalcard_v_line_id"
        Public Shared ReadOnly Property Medicalcard_v_line_id() As String
            Get
                Return m_Medicalcard_v_line_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Register_date As String = "Register_date"
        Public Shared ReadOnly Property Register_date() As String
            Get
                Return m_Register_date
            End Get
        End Property
        Private Shared m_Talk As String = "Talk"
        Public Shared ReadOnly Property Talk() As String
            Get
                Return m_Talk
            End Get
        End Property
        Private Shared m_Staff As String = "Staff"
        Public Shared ReadOnly Property Staff() As String
            Get
                Return m_Staff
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
        ''' <summary>
        ''' Dr and Ns are returned unchanged as two-letter strings; each property name and its value
        ''' match exactly.
        ''' </summary>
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
        Private Shared m_Seq As String = "Seq"
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' Base_id through Data_state are the same six names found at the end of every class under
        ''' Columns. Each class holds its own copy of these strings, so changing one here does not
        ''' affect the same name in another class.
        ''' </summary>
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
        Private Shared m_Data_state As String = "Data_state"
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
